<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class csvexport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.btnFile = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbTab = New System.Windows.Forms.RadioButton()
        Me.rbComma = New System.Windows.Forms.RadioButton()
        Me.rbPipe = New System.Windows.Forms.RadioButton()
        Me.rbColon = New System.Windows.Forms.RadioButton()
        Me.rbSeniColon = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Output Filename"
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(12, 25)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(330, 22)
        Me.txtFileName.TabIndex = 1
        '
        'btnFile
        '
        Me.btnFile.Location = New System.Drawing.Point(352, 24)
        Me.btnFile.Name = "btnFile"
        Me.btnFile.Size = New System.Drawing.Size(32, 23)
        Me.btnFile.TabIndex = 2
        Me.btnFile.Text = "..."
        Me.btnFile.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Enabled = False
        Me.btnExport.Location = New System.Drawing.Point(225, 101)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 23)
        Me.btnExport.TabIndex = 3
        Me.btnExport.Text = "Export"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(311, 101)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Field Seperator"
        '
        'rbTab
        '
        Me.rbTab.AutoSize = True
        Me.rbTab.Location = New System.Drawing.Point(135, 56)
        Me.rbTab.Name = "rbTab"
        Me.rbTab.Size = New System.Drawing.Size(51, 20)
        Me.rbTab.TabIndex = 6
        Me.rbTab.Tag = vbTab
        Me.rbTab.Text = "Tab"
        Me.rbTab.UseVisualStyleBackColor = True
        '
        'rbComma
        '
        Me.rbComma.AutoSize = True
        Me.rbComma.Checked = True
        Me.rbComma.Location = New System.Drawing.Point(291, 56)
        Me.rbComma.Name = "rbComma"
        Me.rbComma.Size = New System.Drawing.Size(93, 20)
        Me.rbComma.TabIndex = 7
        Me.rbComma.TabStop = True
        Me.rbComma.Tag = ","
        Me.rbComma.Text = "Comma ( , )"
        Me.rbComma.UseVisualStyleBackColor = True
        '
        'rbPipe
        '
        Me.rbPipe.AutoSize = True
        Me.rbPipe.Location = New System.Drawing.Point(211, 55)
        Me.rbPipe.Name = "rbPipe"
        Me.rbPipe.Size = New System.Drawing.Size(74, 20)
        Me.rbPipe.TabIndex = 8
        Me.rbPipe.Tag = "|"
        Me.rbPipe.Text = "Pipe ( | )"
        Me.rbPipe.UseVisualStyleBackColor = True
        '
        'rbColon
        '
        Me.rbColon.AutoSize = True
        Me.rbColon.Location = New System.Drawing.Point(133, 76)
        Me.rbColon.Name = "rbColon"
        Me.rbColon.Size = New System.Drawing.Size(81, 20)
        Me.rbColon.TabIndex = 9
        Me.rbColon.Tag = ":"
        Me.rbColon.Text = "Colon ( : )"
        Me.rbColon.UseVisualStyleBackColor = True
        '
        'rbSeniColon
        '
        Me.rbSeniColon.AutoSize = True
        Me.rbSeniColon.Location = New System.Drawing.Point(211, 76)
        Me.rbSeniColon.Name = "rbSeniColon"
        Me.rbSeniColon.Size = New System.Drawing.Size(116, 20)
        Me.rbSeniColon.TabIndex = 10
        Me.rbSeniColon.Tag = ";"
        Me.rbSeniColon.Text = "Semi-Colon ( ; )"
        Me.rbSeniColon.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(12, 102)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Text = "Fields enclosed by quote ( "" )"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 129)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(396, 23)
        Me.ProgressBar1.TabIndex = 12
        '
        'csvexport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.OldLace
        Me.ClientSize = New System.Drawing.Size(396, 152)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.rbSeniColon)
        Me.Controls.Add(Me.rbColon)
        Me.Controls.Add(Me.rbPipe)
        Me.Controls.Add(Me.rbComma)
        Me.Controls.Add(Me.rbTab)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnFile)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "csvexport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CSV Exporter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents btnFile As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbTab As System.Windows.Forms.RadioButton
    Friend WithEvents rbComma As System.Windows.Forms.RadioButton
    Friend WithEvents rbPipe As System.Windows.Forms.RadioButton
    Friend WithEvents rbColon As System.Windows.Forms.RadioButton
    Friend WithEvents rbSeniColon As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
