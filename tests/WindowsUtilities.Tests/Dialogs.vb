''' <summary>Answers the message boxes that an action shows, as a user would.</summary>
Friend Module Dialogs
    Function Answering(answer As DialogResult, action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick,
                Sub()
                    For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                        If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                            shown.Add(f.Text & "|" & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                            f.DialogResult = answer
                        End If
                    Next
                End Sub
            t.Start()
            action()
        End Using
        Return shown
    End Function
End Module
