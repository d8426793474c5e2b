''' <summary>
''' A keyboard hook on Excel's thread. A key going down while Ctrl and Shift are held that is one of
''' the saved letters changes the case of the selected cells and is swallowed; every other key goes
''' on to the next hook.
''' </summary>
Module KeyboardHooking

    Private Delegate Function KeyboardProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    Private Declare Function SetWindowsHookEx Lib "user32" (ByVal idHook As Integer, ByVal lpfn As KeyboardProc, ByVal hMod As IntPtr, ByVal dwThreadId As Integer) As IntPtr
    Private Declare Function UnhookWindowsHookEx Lib "user32" (ByVal hhk As IntPtr) As Boolean
    Private Declare Function CallNextHookEx Lib "user32" (ByVal hhk As IntPtr, ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    Private Declare Function GetKeyState Lib "user32" (ByVal nVirtKey As Integer) As Short

    Private Const WH_KEYBOARD As Integer = 2
    Private Const HC_ACTION As Integer = 0
    Private Const VK_SHIFT As Integer = &H10
    Private Const VK_CONTROL As Integer = &H11
    ' Bit 31 of lParam is set while a key goes up.
    Private Const KEY_UP As Long = &H80000000L

    ' Kept in a field so that the delegate handed to Windows is not collected.
    Private ReadOnly Callback As KeyboardProc = AddressOf HookCallback
    Private HookHandle As IntPtr = IntPtr.Zero

    Public Sub SetHook()
        If HookHandle = IntPtr.Zero Then
            HookHandle = SetWindowsHookEx(WH_KEYBOARD, Callback, IntPtr.Zero, AppDomain.GetCurrentThreadId())
        End If
    End Sub

    Public Sub ReleaseHook()
        If HookHandle <> IntPtr.Zero Then
            UnhookWindowsHookEx(HookHandle)
            HookHandle = IntPtr.Zero
        End If
    End Sub

    ''' <summary>The letters for upper, lower, proper, sentence and toggle case, in that order.</summary>
    Public Function SavedLetters() As String()
        Return {My.Settings.UCSC, My.Settings.LCSC, My.Settings.PCSC, My.Settings.SCSC, My.Settings.TCSC}
    End Function

    Private Function HookCallback(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
        If nCode = HC_ACTION AndAlso (lParam.ToInt64() And KEY_UP) = 0 AndAlso GetKeyState(VK_CONTROL) < 0 AndAlso GetKeyState(VK_SHIFT) < 0 Then
            Dim caseIndex = Array.IndexOf(SavedLetters(), ChrW(wParam.ToInt32()).ToString())
            If caseIndex >= 0 Then
                ChangeSelection(caseIndex)
                Return New IntPtr(1)
            End If
        End If
        Return CallNextHookEx(HookHandle, nCode, wParam, lParam)
    End Function

    ''' <summary>Changes the text of each selected cell; a cell holding a formula keeps it.</summary>
    Private Sub ChangeSelection(ByVal caseIndex As Integer)
        For Each cell In Globals.CC.Application.Selection.Cells
            If Not cell.HasFormula AndAlso TypeOf cell.Value Is String Then
                cell.Value = ChangeCase(cell.Value, caseIndex)
            End If
        Next
    End Sub

    Private Function ChangeCase(ByVal text As String, ByVal caseIndex As Integer) As String
        Select Case caseIndex
            Case 0
                Return text.ToUpper()
            Case 1
                Return text.ToLower()
            Case 2
                Return Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(text.ToLower())
            Case 3
                ' The first letter of the text and each letter after a sentence's end go up.
                Dim sentence As New Text.StringBuilder(text.ToLower())
                Dim startsSentence = True
                For i = 0 To sentence.Length - 1
                    If Char.IsLetter(sentence(i)) AndAlso startsSentence Then
                        sentence(i) = Char.ToUpper(sentence(i))
                        startsSentence = False
                    ElseIf ".!?".Contains(sentence(i)) Then
                        startsSentence = True
                    End If
                Next
                Return sentence.ToString()
            Case Else
                Return New String(text.Select(Function(c) If(Char.IsUpper(c), Char.ToLower(c), Char.ToUpper(c))).ToArray())
        End Select
    End Function

End Module
