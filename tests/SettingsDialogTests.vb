''' <summary>
''' Drives the Settings dialog after the add-in has started with the default letters U, L, P, S and
''' T. Answering returns the titles of the message boxes that open, and these tell a refused letter
''' from a save. Stored settings are read through a new MySettings, apart from the in-memory
''' My.Settings.
''' </summary>
Public Class SettingsDialogTests
    Inherits AddInTest

    ''' <summary>
    ''' These are the titles of the message box for a refused letter and for a finished save.
    ''' </summary>
    Private Const Refused = "Change Case Excel-AddIn"
    Private Const Saved = "Change Case Excel Add-In"

    Private Shared Function Open() As Settings
        Dim dialog As New Settings
        ' Show rather than ShowDialog, so the call returns and the test can work the controls.
        dialog.Show()
        Return dialog
    End Function

    <Fact>
    Public Sub OpensWithTheSavedStateAndSaveFollowsChanges()
        Start()
        Dim dialog = Open()
        Assert.Equal({"U", "L", "P", "S", "T"}, {dialog.UCCB.Text, dialog.LCCB.Text, dialog.PCCB.Text, dialog.SCCB.Text, dialog.TCCB.Text})
        Assert.True(dialog.ESCB.Checked)
        Assert.False(dialog.Save.Enabled)
        ' Save turns on only while the state differs from the saved one, so picking X and then U
        ' again turns it off.
        Pick(dialog.UCCB, "X")
        Assert.True(dialog.Save.Enabled)
        Pick(dialog.UCCB, "U")
        Assert.False(dialog.Save.Enabled)
        ' Unchecking shortcuts disables all five letter boxes and counts as a change.
        dialog.ESCB.Checked = False
        Assert.False(dialog.UCCB.Enabled OrElse dialog.LCCB.Enabled OrElse dialog.PCCB.Enabled OrElse dialog.SCCB.Enabled OrElse dialog.TCCB.Enabled)
        Assert.True(dialog.Save.Enabled)
        dialog.Close()
    End Sub

    <Fact>
    Public Sub ALetterInUseIsRefusedAndTheBoxGoesBackToItsLetter()
        Start()
        Dim dialog = Open()
        Assert.Empty(Answering(Sub() Pick(dialog.UCCB, "X")))
        Assert.Empty(Answering(Sub() Pick(dialog.LCCB, "U")))
        ' P is still held by the proper-case box, so it is refused and UCCB keeps X. The earlier
        ' picks freed U for LCCB.
        Assert.Equal({Refused}, Answering(Sub() Pick(dialog.UCCB, "P")))
        Assert.Equal("X", dialog.UCCB.Text)
        Assert.Equal("U", dialog.LCCB.Text)
        Assert.Equal({Refused}, Answering(Sub() Pick(dialog.TCCB, "X")))
        Assert.Equal("T", dialog.TCCB.Text)
        dialog.Close()
    End Sub

    <Fact>
    Public Sub SaveWritesTheSettingsAndMovesTheShortcuts()
        Dim app = Start()
        Dim dialog = Open()
        Pick(dialog.UCCB, "X")
        Assert.Equal({Saved}, Answering(AddressOf dialog.Save.PerformClick))
        Assert.Equal("X", New My.MySettings().UCSC)
        ' Save moves the OnKey block from U to X, and the hook now answers Ctrl+Shift+X by
        ' uppercasing A1.
        Assert.False(app.KeyProcedures.ContainsKey("+^{U}"))
        Assert.Equal("", app.KeyProcedures("+^{X}"))
        Assert.True(User32.DeliverKey(AscW("X"), True, True, False))
        Assert.Equal("HELLO WORLD", app.ActiveSheet.Values(A1))

        dialog = Open()
        dialog.ESCB.Checked = False
        Answering(AddressOf dialog.Save.PerformClick)
        Assert.False(New My.MySettings().EnableShortcuts)
        ' Turning shortcuts off removes every OnKey entry, and the hook stops swallowing.
        Assert.Empty(app.KeyProcedures)
        Assert.False(User32.DeliverKey(AscW("X"), True, True, False))

        dialog = Open()
        dialog.ESCB.Checked = True
        Answering(AddressOf dialog.Save.PerformClick)
        Assert.Equal(5, app.KeyProcedures.Count)
        Assert.True(User32.DeliverKey(AscW("L"), True, True, False))
        Assert.Equal("hello world", app.ActiveSheet.Values(A1))
    End Sub

    <Fact>
    Public Sub CancelClosesWithoutSaving()
        Start()
        Dim dialog = Open()
        Pick(dialog.UCCB, "X")
        dialog.Cancel.PerformClick()
        Assert.False(dialog.Visible)
        Assert.Equal("U", New My.MySettings().UCSC)
        Assert.Equal("U", My.Settings.UCSC)
    End Sub

End Class
