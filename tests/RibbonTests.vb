''' <summary>
''' Clicks the add-in's Settings ribbon button and checks the modal dialog it opens.
''' </summary>
Public Class RibbonTests
    Inherits AddInTest

    <Fact>
    Public Sub SettingsButtonOpensTheDialogWithTheSavedLetters()
        My.Settings.UCSC = "X"
        My.Settings.Save()
        Start()
        Dim settingsButton = Globals.CC.Ribbons.Single().Tabs.Single().Groups.Single().Items.Single(Function(item) item.Label = "Settings")
        Dim shown As String = Nothing
        ' The box is read inside the answer, while the modal dialog is still open and before
        ' Answering closes it.
        Dim titles = Answering(AddressOf settingsButton.PerformClick, Sub(window) shown = DirectCast(window, Settings).UCCB.Text)
        Assert.Equal({"Settings"}, titles)
        Assert.Equal("X", shown)
    End Sub

End Class
