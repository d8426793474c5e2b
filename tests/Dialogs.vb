''' <summary>Does a user's part in the windows that the add-in opens.</summary>
Module Dialogs

    ''' <summary>
    ''' Runs the action; each modal window that it opens (a message box, a dialog) is handed to
    ''' answer and then closed. Returns the titles of those windows in order.
    ''' </summary>
    Function Answering(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim answered As New List(Of Form)
        Dim onIdle As EventHandler =
            Sub()
                For Each window In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not answered.Contains(f)).ToList()
                    answered.Add(window)
                    answer?.Invoke(window)
                    window.Close()
                Next
            End Sub
        AddHandler Application.Idle, onIdle
        Try
            action()
        Finally
            RemoveHandler Application.Idle, onIdle
        End Try
        Return answered.Select(Function(window) window.Text).ToList()
    End Function

    ''' <summary>Picks a letter in a box, raising SelectionChangeCommitted as a user's pick does.</summary>
    Sub Pick(ByVal box As ComboBox, ByVal letter As String)
        box.SelectedItem = letter
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

End Module
