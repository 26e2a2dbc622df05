Module TestHelpers
    ''' <summary>
    ''' Answers a modal dialog that the program opens: a timer, ticking in the dialog's own
    ''' message loop, finds the first open form that matches and hands it to the answer.
    ''' </summary>
    Sub Answer(match As Func(Of Form, Boolean), answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso match(f))
                If dialog IsNot Nothing Then
                    timer.Dispose()
                    answer(dialog)
                End If
            End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' The text of an open MessageBox: Mono's message box form keeps it in a private field.
    ''' </summary>
    Function MessageText(box As Form) As String
        Return box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
    End Function

    ''' <summary>
    ''' Runs the program's main form from its output folder, where the ADIF lists lie.
    ''' </summary>
    Function StartMainForm() As Form1
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim main As New Form1
        main.Show()
        Return main
    End Function

    Function Fixture(name As String) As String
        Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "fixtures", name)
    End Function
End Module
