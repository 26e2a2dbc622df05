' A Windows form that maps each column of a log table, passed in by the main form, to an ADIF tag
' through one adifsel control per column, then writes every row as an ADIF record to a file the
' user picks. The constructor lays the controls out in a grid and builds the ADIF header once.
' CreateExport copies that header and appends one record per row through CreateADIFString, which
' hands date, time and county values to helper functions. The form's position and size are
' restored on Load and saved on FormClosing under the product name.
Imports System.IO
Imports System.Text

Public Class adifexport
    Public Sub New(logffields() As String, ByRef table As DataTable)

        Me.logbook = table

        ' Tables with more than 72 columns get a 9-column grid instead of 6, which keeps the
        ' number of rows down.
        Dim tabcols As Integer = 6
        ' save the table passed by the mdb2adif main form
        If table.Columns.Count > 72 Then
            tabcols = 9
        End If
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ' load the tab_panel
        tabcomp.ColumnCount = tabcols
        Dim currow As Integer = -1
        Dim curcol As Integer = -1
        For i As Integer = 0 To table.Columns.Count - 1
            Dim item As New adifsel
            ' logffields is read by column position, so it needs at least as many entries as the
            ' table has columns.
            item.LogField = logffields(i)
            item.Dock = DockStyle.Fill
            item.Name = logffields(i)
            Me.fields.Add(item)
            ' For example, with 6 grid columns, i = 6 gives curcol 0 and currow 1, so a new
            ' auto-sized row is added. Row 0 is never added here; the panel's existing first row
            ' is used.
            curcol = i Mod tabcols
            If curcol = 0 Then
                currow += 1
                If currow > 0 Then
                    Me.tabcomp.RowCount += 1
                    tabcomp.RowStyles.Add(New RowStyle(SizeType.AutoSize))
                End If
            End If
            tabcomp.Controls.Add(item, curcol, currow)
        Next
        Dim adheader As String = "This file was created by MDB2ADIF Utility on " & Date.Now.ToLongDateString & vbCrLf
        ' The length prefix counts the characters of the value: "2.7.2" is 5 characters.
        adheader &= "<adif_ver:5>2.7.2" & vbCrLf
        adheader &= "<EOH>"
        Me.adifOutput.AppendLine(adheader)
    End Sub
    Public fields As New List(Of adifsel)
    Dim logbook As DataTable
    Dim adifOutput As New StringBuilder
    ' create helper buttons
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub

    Private Sub btnAdifHelp_Click(sender As Object, e As EventArgs) Handles btnADIFHelp.Click
        Dim msg As New StringBuilder
        msg.AppendLine("ADIF Field" & vbTab & vbTab & "Description")
        For Each s As adif_field In adif_fields
            msg.AppendLine(s.name & "==" & s.definition.Replace(vbTab, " "))
        Next
        MessageBox.Show(Me, msg.ToString)
    End Sub

    Private Sub CreateExport()
        ' The maximum equals the row count, so the bar is full once every row has been processed.
        Me.ProgressBar1.Maximum = Me.logbook.Rows.Count
        Me.ProgressBar1.Value = 0

        ' create the output, after the header that adifOutput keeps for every export
        Dim records As New StringBuilder(Me.adifOutput.ToString)
        For Each row As DataRow In Me.logbook.Rows
            ' Create ADIF Output
            records.AppendLine(CreateADIFString(row))
            ProgressBar1.Value += 1
        Next
        ' create a file dialog to ask for the file name to  save as
        Dim dlg As New SaveFileDialog
        dlg.DefaultExt = "adi"
        dlg.InitialDirectory = userfolder
        ' If the dialog is cancelled, the records built above are dropped and nothing is written.
        If dlg.ShowDialog(Me) = DialogResult.OK Then
            ' save the export file
            File.WriteAllText(dlg.FileName, records.ToString)
            MessageBox.Show(Me, "File saved to " & dlg.FileName)
        End If

    End Sub
    Private Function CreateADIFString(row As DataRow) As String
        Dim logcolname As String = ""
        Dim adiftag As String = ""
        Dim data As String = ""
        Dim adifstring As String = ""
        Try
            ' first create the adif tag string for this row
            For Each col As adifsel In fields
                If col.FieldEnabled = False Then
                    Continue For
                End If
                logcolname = col.LogField
                adiftag = col.ADIFField
                ' The row is read by the column name held in LogField. Blank values are trimmed to
                ' empty and skipped, so no empty tag is written.
                data = row(logcolname).ToString.Trim
                If data = "" Then
                    Continue For
                End If
                ' Any tag containing DATE, such as QSO_DATE or QSO_DATE_OFF, goes through
                ' FormatDate first.
                If adiftag.Contains("DATE") Then
                    data = FormatDate(data)
                End If
                If adiftag <> "TIME_ON" And adiftag <> "TIME_OFF" Then
                    If data <> "" Then
                        If adiftag <> "CNTY" Then
                            ' The length is counted in characters of the data, e.g. "20m" becomes
                            ' <BAND:3>20m followed by a space.
                            adifstring &= "<" & adiftag & ":" & data.Length.ToString & ">" & data & " "
                        Else
                            ' A county value gets the state appended: "Kings" with state "NY"
                            ' gives "Kings, NY", written with length 9.
                            Dim tmp As String = data & ", " & GetstateField(row)
                            adifstring &= "<" & adiftag & ":" & tmp.Length.ToString & ">" & tmp & " "
                        End If
                    End If
                Else
                    adifstring &= AdifTimeFormat(data, adiftag)
                End If
            Next
            adifstring &= "<EOR>"
        Catch ex As Exception
            Dim mess As String = "An error has occured: " & ex.Message
            mess &= vbCrLf & "Column Name: " & logcolname
            mess &= vbCrLf & "ADIF Tag: " & adiftag
            mess &= vbCrLf & "Data: " & data
            MessageBox.Show(Me, mess)
            ' The record is left out rather than written in part, without its <EOR>.
            adifstring = ""
        End Try
        Return adifstring
    End Function
    Private Function AdifTimeFormat(data As String, tag As String) As String
        ' Parsing uses the invariant culture. A value that cannot be parsed throws, and the
        ' exception is caught in CreateADIFString.
        Dim d As Date = Date.Parse(data, Globalization.CultureInfo.InvariantCulture)

        Dim adifdate As String = "QSO_DATE"
        Dim adifstr As String = ""
        Dim adiftime As String = d.ToString("HHmm")
        If tag = "TIME_OFF" Then
            adifdate = "QSO_DATE_OFF"
        End If
        ' When the time value also carries a date (it contains a slash or dash), a matching date
        ' tag is written before the time tag. Otherwise only the time is written, e.g. "14:05"
        ' gives <TIME_ON:4>1405.
        If data.Contains("/") Or data.Contains("-") Then
            Dim dateval As String = d.ToString("yyyyMMdd")
            Dim dateformatted As String = "<" & adifdate & ":" & dateval.Length.ToString & ">" & dateval & " "
            Dim timeformatted As String = "<" & tag & ":" & adiftime.Length.ToString & ">" & adiftime & " "
            adifstr = dateformatted & timeformatted
        Else
            adifstr = "<" & tag & ":" & adiftime.Length.ToString & ">" & adiftime & " "
        End If

        Return adifstr
    End Function
    Private Function GetstateField(row As DataRow) As String
        ' The first control whose ADIF choice is STATE supplies the state from the row, read by
        ' that control's field name. If no control maps STATE, "USA" is used.
        For i As Integer = 0 To fields.Count - 1
            If fields(i).cboADIF.SelectedItem = "STATE" Then
                Return row(fields(i).cbField.Text).ToString
            End If
        Next
        Return "USA"
    End Function
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        CreateExport()

    End Sub

    Private Sub btnExportHelp_Click(sender As Object, e As EventArgs) Handles btnExportHelp.Click
        ' The file path is relative to the process's working directory.
        MessageBox.Show(Me, File.ReadAllText("help.txt"))
    End Sub
    ' save form layout
    Private Sub adifexport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' While minimized, the window's own bounds are off-screen; RestoreBounds holds the normal ones.
        Dim bounds As Rectangle = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds, Me.Bounds)
        Dim appname As String = Application.ProductName
        SaveSetting(appname, Me.Name, "top", bounds.Top)
        SaveSetting(appname, Me.Name, "left", bounds.Left)
        SaveSetting(appname, Me.Name, "height", bounds.Height)
        SaveSetting(appname, Me.Name, "width", bounds.Width)
    End Sub
    Private Sub adifexport_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim appname As String = Application.ProductName
        ' Manual, so that the saved position below is kept rather than centred over the main form.
        Me.StartPosition = FormStartPosition.Manual
        ' Each setting falls back to the form's current value when nothing has been saved yet.
        Me.Top = GetSetting(appname, Me.Name, "top", Me.Top)
        Me.Left = GetSetting(appname, Me.Name, "left", Me.Left)
        Me.Width = GetSetting(appname, Me.Name, "width", Me.Width)
        Me.Height = GetSetting(appname, Me.Name, "height", Me.Height)
        ' The colour comes from the shared Config section and is stored as an ARGB integer.
        Me.BackColor = Color.FromArgb(GetSetting(appname, "Config", "BackColor", Me.BackColor.ToArgb))
    End Sub
End Class
