''' <summary>
''' Presses keys through User32.DeliverKey after the add-in has started. It checks which keys the
''' hook swallows and what that does to the text in A1 and the formula in A2.
''' </summary>
Public Class ShortcutTests
    Inherits AddInTest

    <Fact>
    Public Sub EachSavedLetterChangesTheSelectedTextAndLeavesFormulas()
        Dim app = Start()
        ' These are pairs of letter and expected A1 text. MCdonald shows title case lowering the
        ' rest of a word and toggle case swapping each letter.
        Dim expected = {"U", "HELLO WORLD. THIS IS MCDONALD!", "L", "hello world. this is mcdonald!",
                        "P", "Hello World. This Is Mcdonald!", "S", "Hello world. This is mcdonald!",
                        "T", "HELLO World. THIS IS mcDONALD!"}
        For i = 0 To expected.Length - 1 Step 2
            ' A1 is reset each round so every case starts from the same mixed text.
            app.ActiveSheet.Values(A1) = "hello wORLD. this is MCdonald!"
            Assert.True(User32.DeliverKey(AscW(expected(i)), True, True, False))
            Assert.Equal(expected(i + 1), app.ActiveSheet.Values(A1))
            Assert.Equal("=a1&""x""", app.ActiveSheet.Values(A2))
            Assert.Equal("", app.KeyProcedures("+^{" & expected(i) & "}"))
        Next
        ' Once Unload raises Shutdown, the hook is released and the key goes on.
        Globals.CC.Unload()
        Assert.False(User32.DeliverKey(AscW("U"), True, True, False))
    End Sub

    <Fact>
    Public Sub OtherKeysGoOnAndChangeNothing()
        Dim app = Start()
        ' Each of these lacks Shift, lacks Control, is a key-up, or is not a saved letter.
        Assert.False(User32.DeliverKey(AscW("U"), True, False, False))
        Assert.False(User32.DeliverKey(AscW("U"), False, True, False))
        Assert.False(User32.DeliverKey(AscW("U"), True, True, True))
        Assert.False(User32.DeliverKey(AscW("X"), True, True, False))
        Assert.Equal("hello wORLD", app.ActiveSheet.Values(A1))
    End Sub

    <Fact>
    Public Sub WithShortcutsOffStartupSetsNoHook()
        My.Settings.EnableShortcuts = False
        Dim app = Start()
        Assert.False(User32.DeliverKey(AscW("U"), True, True, False))
        Assert.Equal("hello wORLD", app.ActiveSheet.Values(A1))
        Assert.Empty(app.KeyProcedures)
    End Sub

    <Fact>
    Public Sub SetHookTwiceHooksOnce()
        KeyboardHooking.SetHook()
        KeyboardHooking.SetHook()
        KeyboardHooking.ReleaseHook()
        Assert.False(User32.DeliverKey(AscW("U"), True, True, False))
    End Sub

End Class
