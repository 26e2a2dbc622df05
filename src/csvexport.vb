Public Class csvexport
    Dim table As DataTable
    Dim columns As String()
    Dim separator As String = ","
    Dim enclose As Boolean = False
    Dim quote As String = """"
    Public Sub New(_table As DataTable, _Columns As List(Of String))

        table = _table
        columns = _Columns.ToArray()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub txtFileName_TextChanged(sender As Object, e As EventArgs) Handles txtFileName.TextChanged
        btnExport.Enabled = txtFileName.TextLength > 0
    End Sub

    Private Sub ExportToCSV()
        Dim toLog As List(Of String) = New List(Of String)
        ' The header line is built from the column names given to the constructor.
        Dim record As String = String.Join(separator, columns.Select(Function(c) CsvValue(c)))
        toLog.Add(record)
        ' Maximum equals the row count, so one step per row ends exactly at Maximum; an empty
        ' table leaves it at 0.
        ProgressBar1.Maximum = table.Rows.Count
        ProgressBar1.Value = 0
        For Each row As DataRow In table.Rows
            record = String.Join(separator, row.ItemArray.Select(Function(v) CsvValue(v)))
            toLog.Add(record)
            ProgressBar1.Value += 1
        Next
        ' All lines are held in memory and written in one call, replacing any existing file.
        IO.File.WriteAllLines(txtFileName.Text, toLog.ToArray())
        MessageBox.Show(Me, "CSV Export complete")
    End Sub

    ''' <summary>
    ''' One value as a field: quoted when quotes are ticked, or when it holds the separator, a quote
    ''' or a line break, with each quote inside doubled; with "," the value a,"b" becomes "a,""b""".
    ''' </summary>
    Private Function CsvValue(value As Object) As String
        Dim field As String = value.ToString
        If enclose OrElse field.IndexOfAny((separator & quote & vbCrLf).ToCharArray) >= 0 Then
            field = quote & field.Replace(quote, quote & quote) & quote
        End If
        Return field
    End Function

    Private Sub btnFile_Click(sender As Object, e As EventArgs) Handles btnFile.Click
        Dim fileDialog As New SaveFileDialog
        fileDialog.DefaultExt = "csv"
        If fileDialog.ShowDialog(Me) = DialogResult.OK Then
            txtFileName.Text = fileDialog.FileName
        End If
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ExportToCSV()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        enclose = CheckBox1.Checked
    End Sub

    Private Sub rbTab_Click(sender As Object, e As EventArgs) Handles rbTab.Click, rbPipe.Click, rbComma.Click, rbColon.Click, rbSeniColon.Click
        ' Each radio button's Tag holds its separator, and the initial "," matches rbComma being
        ' checked at start.
        separator = CType(sender, RadioButton).Tag
    End Sub

    Private Sub csvexport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Manual, so that the saved position below is kept rather than centred over the main form.
        Me.StartPosition = FormStartPosition.Manual
        Me.Top = GetSetting(Application.ProductName, Me.Name, "top", Me.Top)
        Me.Left = GetSetting(Application.ProductName, Me.Name, "left", Me.Left)
        Me.Width = GetSetting(Application.ProductName, Me.Name, "width", Me.Width)
        Me.Height = GetSetting(Application.ProductName, Me.Name, "height", Me.Height)
        ' BackColor is read from the shared "Config" section and is never saved by this form.
        Me.BackColor = Color.FromArgb(GetSetting(Application.ProductName, "Config", "BackColor", Me.BackColor.ToArgb))
    End Sub

    Private Sub csvexport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' While minimized, the window's own bounds are off-screen; RestoreBounds holds the normal ones.
        Dim bounds As Rectangle = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds, Me.Bounds)
        SaveSetting(Application.ProductName, Me.Name, "top", bounds.Top)
        SaveSetting(Application.ProductName, Me.Name, "left", bounds.Left)
        SaveSetting(Application.ProductName, Me.Name, "height", bounds.Height)
        SaveSetting(Application.ProductName, Me.Name, "width", bounds.Width)
    End Sub
End Class
