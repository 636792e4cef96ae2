<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Closes the message boxes and dialogs that an action opens, so that no test waits on one.
Friend Module Modal

    ' Runs the action; each modal window it opens is handed to answer (by default it is closed)
    ' and the text of each message box is returned.
    Function Run(action As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each form As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                        ' Mono's message box draws its text and keeps it in this field.
                        Dim text = form.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                        If text IsNot Nothing Then
                            texts.Add(CStr(text.GetValue(form)))
                            form.Close()
                        ElseIf answer IsNot Nothing Then
                            answer(form)
                        Else
                            form.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

    ' Clicks the dialog's button of that text.
    Function Press(text As String) As Action(Of Form)
        Return Sub(dialog) dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = text).PerformClick()
    End Function
End Module
