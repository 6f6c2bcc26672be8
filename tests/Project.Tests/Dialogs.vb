''' <summary>
''' Answers the modal dialogs that a call opens: while the call runs, each one is handed to the
''' answer, which closes it. Message boxes are answered by closing them and give their text.
''' </summary>
Friend Module Dialogs
    Friend Sub Answering(action As Action, answer As Action(Of Form))
        Dim done As New HashSet(Of Form)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).ToList
                                       If f.Modal AndAlso done.Add(f) Then answer(f)
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
    End Sub

    Friend Function MessagesOf(action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Answering(action, Sub(f)
                              seen.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                              f.Close()
                          End Sub)
        Return seen
    End Function
End Module
