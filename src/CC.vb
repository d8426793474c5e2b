Public Class CC

    ''' <summary>
    ''' With shortcuts on, the hook changes the case on the saved letters, and Excel's own
    ''' Ctrl+Shift+letter for them is blocked with OnKey, as Save_Click does.
    ''' </summary>
    Private Sub CC_Startup() Handles Me.Startup
        If My.Settings.EnableShortcuts = True Then
            KeyboardHooking.SetHook()
            For Each letter In KeyboardHooking.SavedLetters()
                Application.OnKey("+^{" & letter & "}", "")
            Next
        End If
    End Sub

    Private Sub CC_Shutdown() Handles Me.Shutdown
        KeyboardHooking.ReleaseHook()
    End Sub

End Class
