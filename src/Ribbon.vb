Public Class Ribbon

    ''' <summary>Opens a new Settings dialog each time; it reads the saved state in its Load.</summary>
    Private Sub SettingsButton_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles SettingsButton.Click
        Using dialog As New Settings
            dialog.ShowDialog()
        End Using
    End Sub

End Class
