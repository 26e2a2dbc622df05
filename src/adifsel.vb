''' <summary>
''' Pairs one log field, shown as the caption of the check box cbField, with an ADIF field chosen
''' from the drop-down cboADIF, which the constructor fills from Module1.GetADIFFields. Ticking the
''' box enables the drop-down and records FieldEnabled. Choosing an item records ADIFField. The
''' owner reads the user's mapping back through the properties.
''' </summary>
Public Class adifsel
    Dim mLogField As String
    Dim madiffield As String
    Dim mADIFType As String
    Dim mFieldEnabled As Boolean = False

    Property LogField() As String
        Get
            Return Me.mLogField
        End Get
        Set(ByVal Value As String)
            Me.mLogField = Value
            Me.cbField.Text = Me.mLogField
        End Set
    End Property
    Property ADIFField() As String
        Get
            Return Me.madiffield
        End Get
        Set(ByVal Value As String)
            Me.madiffield = Value
        End Set
    End Property
    Property ADIFType() As String
        Get
            Return Me.mADIFType
        End Get
        Set(ByVal Value As String)
            Me.mADIFType = Value
        End Set
    End Property

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.cboADIF.Items.AddRange(Module1.GetADIFFields())
    End Sub

    Property FieldEnabled() As Boolean
        Get
            Return Me.mFieldEnabled
        End Get
        Set(ByVal Value As Boolean)
            Me.mFieldEnabled = Value
        End Set
    End Property
    Private Sub cbField_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbField.CheckedChanged
        ' The drop-down accepts a choice only while the box is ticked, and FieldEnabled is kept in
        ' step here, not in its setter.
        Me.cboADIF.Enabled = Me.cbField.Checked()
        Me.mFieldEnabled = Me.cbField.Checked()
    End Sub

    Private Sub cboADIF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboADIF.SelectedIndexChanged
        ' Only a user selection sets this, so assigning ADIFField from outside leaves the
        ' drop-down's selection unchanged.
        Me.madiffield = Me.cboADIF.SelectedItem
    End Sub
End Class
