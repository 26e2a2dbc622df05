''' <summary>
''' Checks the CSV export form on the logbook.mdb fixture: the file is chosen through the dialog or
''' typed in, a separator and quoting are chosen, and the lines written are compared, as is the
''' window placement kept between openings.
''' </summary>
Public Class CsvExportTests
    Private Shared Function OpenCsvExport(main As Form1) As csvexport
        main.Filename = Fixture("logbook.mdb")
        main.btnExportCSV.PerformClick()
        Return main.OwnedForms.OfType(Of csvexport).Single()
    End Function

    <Fact>
    Public Sub ExportWritesTheHeaderAndEveryRowQuotedWithTheChosenSeparator()
        ' The path is made outside the Using so that the file can still be read after the forms
        ' are disposed.
        Dim path = NewPath(".csv")
        Using main = StartMainForm()
            Dim csv = OpenCsvExport(main)
            AnswerFileDialog(path)
            csv.btnFile.PerformClick()
            csv.rbSeniColon.PerformClick()
            ' With this box ticked, every field is quoted, the header included. The typed-path
            ' test leaves it unticked and sees an unquoted header.
            csv.CheckBox1.Checked = True
            Assert.Equal("CSV Export complete", MessageOf(AddressOf csv.btnExport.PerformClick))
        End Using
        ' Embedded quotes are doubled, empty cells become "", and date and time cells are written
        ' as year-month-day hour:minute:second.
        Assert.Equal({
            """Call"";""QSODate"";""TimeOn"";""TimeOff"";""Band"";""Freq"";""Mode"";""RSTSent"";""County"";""State"";""Power"";""Confirmed"";""Comment""",
            """W1AW"";""2019-05-04 00:00:00"";""2019-05-04 18:30:00"";""1899-12-30 18:42:00"";""20m"";""14.074"";""FT8"";""-10"";""Hartford"";""CT"";""100"";""1"";""first contact""",
            """K2ABC"";""2019-05-05 00:00:00"";""2019-05-05 07:05:00"";""1899-12-30 07:15:00"";""40m"";""7.1"";""SSB"";""59"";""Kings"";""NY"";""5"";""0"";""said """"73"""", see you""",
            """VE3XYZ"";""2019-06-01 00:00:00"";""2019-06-01 23:59:00"";"""";""15m"";""21.2"";""CW"";""599"";"""";"""";"""";""0"";"""""
        }, IO.File.ReadAllLines(path))
    End Sub

    <Fact>
    Public Sub ExportWritesToATypedPath()
        Dim path = NewPath(".csv")
        Using main = StartMainForm()
            Dim csv = OpenCsvExport(main)
            csv.txtFileName.Text = path
            Assert.Equal("CSV Export complete", MessageOf(AddressOf csv.btnExport.PerformClick))
        End Using
        Dim lines = IO.File.ReadAllLines(path)
        Assert.Equal("Call,QSODate,TimeOn,TimeOff,Band,Freq,Mode,RSTSent,County,State,Power,Confirmed,Comment", lines(0))
        ' The file holds a header plus the three fixture rows.
        Assert.Equal(4, lines.Length)
        ' The comma in the comment keeps it one field.
        Assert.EndsWith(",""said """"73"""", see you""", lines(2))
    End Sub

    <Fact>
    Public Sub ExportFormsRestoreThePositionAndSizeSavedOnClosing()
        Using main = StartMainForm()
            main.Filename = Fixture("logbook.mdb")
            For Each open In New Action() {AddressOf main.btnExportCSV.PerformClick, AddressOf main.btnExportADIF.PerformClick}
                open()
                ' The most recently owned form that isn't disposed is the export form just opened.
                Dim export = main.OwnedForms.Last(Function(f) Not f.IsDisposed)
                ' The new bounds always differ from the current ones: a form at Left 40 moves to
                ' 60,50 and shrinks by 10, and any other form moves to 40,30 and grows by 10.
                Dim bounds = If(export.Left = 40, New Rectangle(60, 50, export.Width - 10, export.Height - 10), New Rectangle(40, 30, export.Width + 10, export.Height + 10))
                export.Bounds = bounds
                export.Close()
                open()
                Assert.Equal(bounds, main.OwnedForms.Last(Function(f) Not f.IsDisposed).Bounds)
            Next
        End Using
    End Sub
End Class
