''' <summary>
''' Checks the ADIF export form against the logbook.mdb fixture. Each test opens the form from the
''' main window, ticks columns and picks their ADIF tags through Map, then presses Export through
''' Export. Export answers the save dialog and the message boxes, and returns the written file. That
''' file is compared with the shared header followed by one record per row.
''' </summary>
Public Class AdifExportTests
    ''' <summary>
    ''' Filename is set before the click so that the export form loads this database; Single throws
    ''' unless exactly one adifexport is owned.
    ''' </summary>
    Private Shared Function OpenAdifExport(main As Form1) As adifexport
        main.Filename = Fixture("logbook.mdb")
        main.btnExportADIF.PerformClick()
        Return main.OwnedForms.OfType(Of adifexport).Single()
    End Function

    ''' <summary>
    ''' Ticks each column named and chooses its ADIF field, as the user does.
    ''' </summary>
    Private Shared Sub Map(adif As adifexport, ParamArray columnsAndFields As String())
        ' The arguments come in column/tag pairs, so i steps by 2; with
        ' ("Call","CALL","Band",Nothing), i takes the values 0 and 2, and an odd count would read
        ' past the end at i + 1.
        For i = 0 To columnsAndFields.Length - 1 Step 2
            Dim column = columnsAndFields(i)
            ' Single throws if no selector, or more than one, has that LogField.
            Dim selector = adif.fields.Single(Function(s) s.LogField = column)
            selector.cbField.Checked = True
            ' Nothing leaves the tag unchosen, which gives a ticked column with no ADIF field.
            If columnsAndFields(i + 1) IsNot Nothing Then selector.cboADIF.SelectedItem = columnsAndFields(i + 1)
        Next
    End Sub

    ''' <summary>
    ''' Presses Export, saves to a new file and returns what was written. An error box before the
    ''' "File saved" message fails the test rather than leaving that message unanswered.
    ''' </summary>
    Private Shared Function Export(adif As adifexport) As String
        Dim path = NewPath(".adi")
        ' The save dialog is modal, so its answer must be queued before the click; the timer then
        ' fills it in from inside the dialog's own loop.
        AnswerFileDialog(path)
        ' Up to two boxes are answered, so an error box shown before "File saved" makes the list
        ' longer and fails the comparison.
        Assert.Equal({"File saved to " & path}, MessagesOf(AddressOf adif.btnExport.PerformClick, 2))
        Return IO.File.ReadAllText(path)
    End Function

    ''' <summary>
    ''' The first two lines end in vbCrLf but the line after &lt;EOH&gt; ends in
    ''' Environment.NewLine, and the test expects both.
    ''' </summary>
    Private Shared ReadOnly Header As String = "This file was created by MDB2ADIF Utility on " & Date.Now.ToLongDateString & vbCrLf &
        "<adif_ver:5>2.7.2" & vbCrLf & "<EOH>" & Environment.NewLine

    <Fact>
    Public Sub ExportWritesTheHeaderAndOneRecordPerRow()
        Using main = StartMainForm()
            Dim adif = OpenAdifExport(main)
            Map(adif, "Call", "CALL", "TimeOn", "TIME_ON", "TimeOff", "TIME_OFF", "Band", "BAND", "County", "CNTY", "State", "STATE")
            ' Each tag's length counts the characters of its value, so "Hartford, CT" gives
            ' CNTY:12. The third row has no time-off, county or state value, so those tags are
            ' left out.
            Assert.Equal(Header &
                "<CALL:4>W1AW <QSO_DATE:8>20190504 <TIME_ON:4>1830 <QSO_DATE_OFF:8>18991230 <TIME_OFF:4>1842 <BAND:3>20m <CNTY:12>Hartford, CT <STATE:2>CT <EOR>" & Environment.NewLine &
                "<CALL:5>K2ABC <QSO_DATE:8>20190505 <TIME_ON:4>0705 <QSO_DATE_OFF:8>18991230 <TIME_OFF:4>0715 <BAND:3>40m <CNTY:9>Kings, NY <STATE:2>NY <EOR>" & Environment.NewLine &
                "<CALL:6>VE3XYZ <QSO_DATE:8>20190601 <TIME_ON:4>2359 <BAND:3>15m <EOR>" & Environment.NewLine,
                Export(adif))
        End Using
    End Sub

    <Fact>
    Public Sub CountyWithoutAStateColumnGetsUsaAndDatesAreWrittenAsYearMonthDay()
        Using main = StartMainForm()
            Dim adif = OpenAdifExport(main)
            Map(adif, "QSODate", "QSO_DATE", "County", "CNTY")
            ' With no State column mapped, the county takes ", USA", so "Hartford, USA" is 13
            ' characters long.
            Dim expected = Header &
                "<QSO_DATE:8>20190504 <CNTY:13>Hartford, USA <EOR>" & Environment.NewLine &
                "<QSO_DATE:8>20190505 <CNTY:10>Kings, USA <EOR>" & Environment.NewLine &
                "<QSO_DATE:8>20190601 <EOR>" & Environment.NewLine
            Assert.Equal(expected, Export(adif))
            ' A second export writes each record once.
            Assert.Equal(expected, Export(adif))
        End Using
    End Sub

    <Fact>
    Public Sub ATickedColumnWithoutAnAdifFieldShowsTheError()
        Using main = StartMainForm()
            Dim adif = OpenAdifExport(main)
            Map(adif, "Call", "CALL", "Band", Nothing)
            Dim path = NewPath(".adi")
            AnswerFileDialog(path)
            ' One error a row, then the file is saved, with no record written in part.
            Dim messages = MessagesOf(AddressOf adif.btnExport.PerformClick, 4)
            Assert.StartsWith("An error has occured: ", messages(0))
            ' The tag after "ADIF Tag: " is empty because Band was ticked with no field chosen.
            Assert.EndsWith(vbCrLf & "Column Name: Band" & vbCrLf & "ADIF Tag: " & vbCrLf & "Data: 20m", messages(0))
            Assert.EndsWith("Data: 15m", messages(2))
            Assert.Equal("File saved to " & path, messages(3))
            Assert.DoesNotContain("<CALL", IO.File.ReadAllText(path))
        End Using
    End Sub

    <Fact>
    Public Sub ACountyWithANullStateIsWritten()
        Using main = StartMainForm()
            Dim adif = OpenAdifExport(main)
            ' A NULL cell, as the Jet provider gives it; the stand-in reads NULL as "".
            Dim row = DirectCast(main.DataGridView1.DataSource, DataTable).Rows(2)
            row("County") = "Ottawa"
            row("State") = DBNull.Value
            Map(adif, "Call", "CALL", "County", "CNTY", "State", "STATE")
            ' "Ottawa, " joined to an empty state is 8 characters long, which leaves two spaces
            ' before <EOR>.
            Assert.EndsWith("<CALL:6>VE3XYZ <CNTY:8>Ottawa,  <EOR>" & Environment.NewLine, Export(adif))
        End Using
    End Sub

    <Fact>
    Public Sub HelpButtonsShowTheFieldsAndTheExportHelp()
        Using main = StartMainForm()
            Dim adif = OpenAdifExport(main)
            Dim fieldHelp = MessageOf(AddressOf adif.btnADIFHelp.PerformClick)
            ' Each line of adif_fields.txt is split on tabs, and the help must list column 0 and
            ' column 2 joined by "==".
            For Each line In IO.File.ReadAllLines("adif_fields.txt")
                Dim parts = line.Split(vbTab)
                Assert.Contains(parts(0) & "==" & parts(2) & Environment.NewLine, fieldHelp)
            Next
            Assert.Equal(IO.File.ReadAllText("help.txt"), MessageOf(AddressOf adif.btnExportHelp.PerformClick))
        End Using
    End Sub
End Class
