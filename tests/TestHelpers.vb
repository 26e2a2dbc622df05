Module TestHelpers
    ''' <summary>
    ''' Answers a modal dialog that the program opens: a timer, ticking in the dialog's own
    ''' message loop, finds the first open form that matches and hands it to respond, until the
    ''' timer is disposed.
    ''' </summary>
    Function Answer(match As Func(Of Form, Boolean), respond As Action(Of Form), Optional times As Integer = 1) As Timer
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso match(f))
                If dialog IsNot Nothing Then
                    times -= 1
                    If times = 0 Then timer.Dispose()
                    respond(dialog)
                End If
            End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>
    ''' A private field of Mono's dialogs, declared in the object's class or a base class.
    ''' </summary>
    Function Internal(target As Object, name As String) As Object
        Dim type = target.GetType()
        Do Until type.GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) IsNot Nothing
            type = type.BaseType
        Loop
        Return type.GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>
    ''' Runs the action, answers the MessageBoxes it shows with OK, count at most, and returns their
    ''' messages.
    ''' </summary>
    Function MessagesOf(action As Action, count As Integer) As List(Of String)
        Dim messages As New List(Of String)
        Using Answer(Function(f) f.GetType().Name = "MessageBoxForm",
                     Sub(f)
                         messages.Add(Internal(f, "msgbox_text"))
                         f.Close()
                     End Sub, count)
            action()
        End Using
        Return messages
    End Function

    Function MessageOf(action As Action) As String
        Return MessagesOf(action, 1).Single()
    End Function

    ''' <summary>
    ''' Answers the next common dialog (Mono's DialogForm) with the dialog object itself.
    ''' </summary>
    Sub AnswerCommonDialog(respond As Action(Of Form, CommonDialog))
        Answer(Function(f) f.GetType().Name = "DialogForm", Sub(f) respond(f, Internal(f, "owner")))
    End Sub

    ''' <summary>
    ''' Answers the next file dialog with the given path.
    ''' </summary>
    Sub AnswerFileDialog(path As String)
        AnswerCommonDialog(
            Sub(f, dialog)
                DirectCast(Internal(dialog, "fileNameComboBox"), ComboBox).Text = path
                DirectCast(Internal(dialog, "openSaveButton"), Button).PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs the program's main form from its output folder, where the ADIF lists lie.
    ''' </summary>
    Function StartMainForm() As Form1
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim main As New Form1
        main.Show()
        Return main
    End Function

    ''' <summary>
    ''' A new file path in the temporary folder, for an export to write.
    ''' </summary>
    Function NewPath(extension As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & extension)
    End Function

    Function Fixture(name As String) As String
        Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "fixtures", name)
    End Function
End Module
