<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub StartReadsTheAdifListsAndShowsTheVersion()
        Using main = StartMainForm()
            Assert.Contains("CALL", GetADIFFields())
            Assert.Equal("DATE", GetADIFType("QSO_DATE"))
            Assert.Equal("Version: 1.0.0", main.StatusVersion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HelpAboutShowsTheVersion()
        Using main = StartMainForm()
            Dim version As String = Nothing
            Answer(Function(f) TypeOf f Is AboutBox,
                   Sub(f)
                       Dim about = DirectCast(f, AboutBox)
                       version = about.lblProductName.Text & " " & about.lblVersion.Text
                       about.OKButton.PerformClick()
                   End Sub)
            main.AboutToolStripMenuItem.PerformClick()
            Assert.Equal("MDB2ADIF Version 1.0.0.0", version)
        End Using
    End Sub
End Class
