<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class adifsel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cbField = New System.Windows.Forms.CheckBox()
        Me.cboADIF = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbField
        '
        Me.cbField.AutoSize = True
        Me.cbField.BackColor = System.Drawing.Color.Transparent
        Me.cbField.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbField.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbField.Location = New System.Drawing.Point(0, 0)
        Me.cbField.Name = "cbField"
        Me.cbField.Size = New System.Drawing.Size(166, 17)
        Me.cbField.TabIndex = 0
        Me.cbField.Text = "Caption"
        Me.cbField.UseVisualStyleBackColor = False
        '
        'cboADIF
        '
        Me.cboADIF.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cboADIF.Enabled = False
        Me.cboADIF.FormattingEnabled = True
        Me.cboADIF.Location = New System.Drawing.Point(0, 22)
        Me.cboADIF.Name = "cboADIF"
        Me.cboADIF.Size = New System.Drawing.Size(166, 21)
        Me.cboADIF.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.cboADIF)
        Me.Panel1.Controls.Add(Me.cbField)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(166, 43)
        Me.Panel1.TabIndex = 2
        '
        'adifsel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.Panel1)
        Me.Name = "adifsel"
        Me.Size = New System.Drawing.Size(166, 43)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cbField As System.Windows.Forms.CheckBox
    Friend WithEvents cboADIF As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
