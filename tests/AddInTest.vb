''' <summary>
''' Each test starts from the default settings with no hook set, and leaves no saved settings or
''' hook behind. Tests run one at a time (xunit.runner.json): the hook and the settings are the process's.
''' </summary>
Public MustInherit Class AddInTest
    Implements IDisposable

    Protected Shared ReadOnly A1 As New Point(1, 1)
    Protected Shared ReadOnly A2 As New Point(1, 2)

    ' My.Settings.Save writes below the local application data folder, which Mono takes from
    ' XDG_DATA_HOME: here a scratch one.
    Private Shared ReadOnly SettingsFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "ChangeCaseTests")

    Shared Sub New()
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", SettingsFolder)
    End Sub

    ' Starts as clean as it ends.
    Protected Sub New()
        Dispose()
    End Sub

    ''' <summary>Loads the add-in as Excel does, with A1 and A2 (a formula) selected.</summary>
    Protected Function Start() As Excel.Application
        Dim app As New Excel.Application
        app.ActiveSheet.Values(A1) = "hello wORLD"
        app.ActiveSheet.Values(A2) = "=a1&""x"""
        app.Selection = New Excel.Range(app.ActiveSheet, {A1, A2})
        Microsoft.Office.Tools.AddInBase.Load(Of CC)(app)
        Return app
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        KeyboardHooking.ReleaseHook()
        If IO.Directory.Exists(SettingsFolder) Then IO.Directory.Delete(SettingsFolder, True)
        My.Settings.Reload()
    End Sub
End Class
