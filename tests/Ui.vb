<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives MainForm as a user would and reads the message boxes it shows.</summary>
Friend Module Ui

    ''' <summary>The main form, made and shown as the program does at its start.</summary>
    Function ShowMainForm() As MainForm
        Dim form = New MainForm
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Runs the action and closes each message box it shows: "caption (icon): text" for each.</summary>
    Function Messages(action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.OfType(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        Dim icon = Field(box, "icon_image")
                        Dim kind = If(icon Is SystemIcons.Warning, "warning", If(icon Is SystemIcons.Information, "information", "?"))
                        shown.Add($"{box.Text} ({kind}): {Field(box, "msgbox_text")}")
                        box.Close()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return shown
    End Function

    ''' <summary>What the action writes on the console.</summary>
    Function ConsoleOutput(action As Action) As String
        Dim before = Console.Out
        Using written As New StringWriter
            Console.SetOut(written)
            Try
                action()
            Finally
                Console.SetOut(before)
            End Try
            Return written.ToString()
        End Using
    End Function

    ''' <summary>Raises a click through the control's own handler, as a click of the mouse does.</summary>
    Sub Click(control As Control, Optional button As MouseButtons = MouseButtons.Left)
        If TypeOf control Is ButtonBase Then
            Raise(control, "OnClick", EventArgs.Empty)
        Else
            Raise(control, "OnMouseClick", New MouseEventArgs(button, 1, 5, 5, 0))
        End If
    End Sub

    Private Sub Raise(control As Control, method As String, e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    Private Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>Waits up to ten seconds for the condition.</summary>
    Function Eventually(condition As Func(Of Boolean)) As Boolean
        Dim until = Date.Now.AddSeconds(10)
        Do Until condition() OrElse Date.Now > until
            Threading.Thread.Sleep(100)
        Loop
        Return condition()
    End Function

End Module
