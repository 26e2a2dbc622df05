<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Checks that startup loads the ADIF lists and the status bar, and that the About box shows the
''' version.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartReadsTheAdifListsAndShowsTheVersion()
        Using main = StartMainForm()
            Assert.Contains("CALL", GetADIFFields())
            Assert.Equal("DATE", GetADIFType("QSO_DATE"))
            Assert.Contains(arrl_fields, Function(a) a.section = "EMA" AndAlso a.name = "Eastern Massachusetts")
            Assert.Equal("Version: 1.0.0", main.StatusVersion.Text)
            Assert.Equal("Copyright © 2026 MDB2ADIF", main.StatusCopyright.Text)

            ' The clock ticks once a second; the menu bar starts with clsMenuRenderer's gray-blue.
            Dim started = Date.Now
            ' Pumping messages for 1.5 seconds lets the one-second clock tick at least once.
            Do Until Date.Now > started.AddSeconds(1.5)
                Application.DoEvents()
            Loop
            Assert.Equal(Date.Now.ToLongDateString, main.StatusDate.Text)
            ' A status text that no longer equals the designer's label text proves that the clock
            ' has ticked.
            Assert.NotEqual("ToolStripStatusLabel2", main.StatusTime.Text)
            Using menu As New Bitmap(main.MenuStrip1.Width, main.MenuStrip1.Height)
                main.MenuStrip1.DrawToBitmap(menu, New Rectangle(Point.Empty, menu.Size))
                ' The pixel is sampled at the left edge, halfway down the bar.
                Assert.Equal(clsColors.clrHorBG_GrayBlue.ToArgb, menu.GetPixel(0, menu.Height \ 2).ToArgb)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub HelpAboutShowsTheVersion()
        Using main = StartMainForm()
            Dim version As String = Nothing
            ' The About box is modal, so its answer is queued before the menu click; pressing OK
            ' closes it and returns control.
            Answer(Function(f) TypeOf f Is AboutBox,
                   Sub(f)
                       Dim about = DirectCast(f, AboutBox)
                       version = about.lblProductName.Text & " " & about.lblVersion.Text
                       about.OKButton.PerformClick()
                   End Sub)
            main.AboutToolStripMenuItem.PerformClick()
            ' lblVersion shows all four parts of the version, while the status bar shows three.
            Assert.Equal("MDB2ADIF Version 1.0.0.0", version)
        End Using
    End Sub
End Class
