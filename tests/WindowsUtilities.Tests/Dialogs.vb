''' <summary>Answers the message boxes that an action shows, as a user would.</summary>
Friend Module Dialogs
    ''' <summary>Runs action, answers each message box with answer and returns their texts.</summary>
    Function Answering(answer As DialogResult, action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick,
                Sub()
                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(o) Not o.IsDisposed).ToList()
                        If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                            shown.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                            f.DialogResult = answer
                        ElseIf f.Modal AndAlso f.Visible Then
                            ' A common dialog, such as the folder browser, is confirmed as it stands.
                            f.DialogResult = DialogResult.OK
                        End If
                    Next
                End Sub
            t.Start()
            action()
        End Using
        Return shown
    End Function

    ''' <summary>Waits up to ten seconds for a file that another process writes, and returns its text.</summary>
    Function WaitForText(path As String) As String
        For i = 1 To 100
            If File.Exists(path) AndAlso File.ReadAllText(path) <> "" Then Return File.ReadAllText(path)
            Threading.Thread.Sleep(100)
        Next
        Return ""
    End Function
End Module
