' Shows the third column of each table row in a list and keeps the selected entry in tablename for
' the caller. The background colour is restored from the stored Config setting.
Imports System.Data
Public Class frmTables
    Public tablename As String = ""
    Public Sub New(table As DataTable)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        For Each row As DataRow In table.Rows
            ListBox1.Items.Add(row(2))
        Next
        BackColor = Color.FromArgb(GetSetting(Application.ProductName, "Config", "BackColor", BackColor.ToArgb))


    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Selecting an item overwrites any earlier choice.
        tablename = ListBox1.SelectedItem
    End Sub

    Private Sub frmTables_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BackColor = Color.FromArgb(GetSetting(Application.ProductName, "Config", "BackColor", BackColor.ToArgb))

    End Sub
End Class
