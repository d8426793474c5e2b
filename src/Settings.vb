Public Class Settings

    ''' <summary>
    ''' Order matters. SetValues puts the saved settings into the controls, GetOldValues takes a
    ''' copy of the saved settings, and GetCurrentValues copies the controls. Both arrays then start
    ''' equal, so Save starts disabled.
    ''' </summary>
    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetValues()
        GetOldValues()
        GetCurrentValues()
    End Sub

    Private Sub ESCB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ESCB.CheckedChanged
        If ESCB.Checked = True Then
            EnableControls()
        Else
            DisableControls()
        End If
        ' Refresh CArray so the change to the flag in slot 5 is counted.
        GetCurrentValues()
        SaveButton()
    End Sub

    ''' <summary>
    ''' Slots 0 to 4 hold the letters for upper, lower, proper, sentence and toggle case in that
    ''' order, and slot 5 holds the enable flag. OldArray is the saved state and CArray is what the
    ''' dialog shows.
    ''' </summary>
    Dim OldArray(5)
    Dim CArray(5)

    Public Sub GetCurrentValues()
        CArray = {UCCB.Text, LCCB.Text, PCCB.Text, SCCB.Text, TCCB.Text, ESCB.Checked}
    End Sub

    Public Sub GetOldValues()
        OldArray = {My.Settings.UCSC, My.Settings.LCSC, My.Settings.PCSC, My.Settings.SCSC, My.Settings.TCSC, My.Settings.EnableShortcuts}
    End Sub

    Public Sub SetValues()
        If My.Settings.EnableShortcuts = True Then
            ESCB.Checked = True
            EnableControls()
        Else
            ESCB.Checked = False
            DisableControls()
        End If
        UCCB.Text = My.Settings.UCSC
        LCCB.Text = My.Settings.LCSC
        PCCB.Text = My.Settings.PCSC
        SCCB.Text = My.Settings.SCSC
        TCCB.Text = My.Settings.TCSC
        Save.Enabled = False
    End Sub

    ''' <summary>
    ''' Save turns on as soon as any slot differs from the saved state. Example: with saved
    ''' U,L,P,S,T,True, changing upper case to X makes slot 0 "X" against "U", so Save turns on.
    ''' Choosing U again turns it off.
    ''' </summary>
    Public Sub SaveButton()
        For i As Integer = 0 To 5
            If OldArray(i) <> CArray(i) Then
                Save.Enabled = True
                Exit For
            Else
                Save.Enabled = False
            End If
        Next i
    End Sub

    Private Sub UCCB_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UCCB.SelectionChangeCommitted
        ' CArray is refreshed only after this check, so it still holds the letters from before
        ' this pick. The second test lets the slot's own letter through. On a clash the box goes
        ' back to the letter it held before this pick.
        If CArray.Contains(UCCB.Text) And CArray(0) <> UCCB.Text Then
            MsgBox("You cannot select the same shortcut for multiple functions.", MsgBoxStyle.Information, "Change Case Excel-AddIn")
            UCCB.Text = CArray(0)
        End If

        GetCurrentValues()
        SaveButton()
    End Sub

    Private Sub LCCB_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LCCB.SelectionChangeCommitted
        If CArray.Contains(LCCB.Text) And CArray(1) <> LCCB.Text Then
            MsgBox("You cannot select the same shortcut for multiple functions.", MsgBoxStyle.Information, "Change Case Excel-AddIn")
            LCCB.Text = CArray(1)
        End If

        GetCurrentValues()
        SaveButton()
    End Sub

    Private Sub PCCB_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCCB.SelectionChangeCommitted
        If CArray.Contains(PCCB.Text) And CArray(2) <> PCCB.Text Then
            MsgBox("You cannot select the same shortcut for multiple functions.", MsgBoxStyle.Information, "Change Case Excel-AddIn")
            PCCB.Text = CArray(2)
        End If

        GetCurrentValues()
        SaveButton()
    End Sub

    Private Sub SCCB_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SCCB.SelectionChangeCommitted
        If CArray.Contains(SCCB.Text) And CArray(3) <> SCCB.Text Then
            MsgBox("You cannot select the same shortcut for multiple functions.", MsgBoxStyle.Information, "Change Case Excel-AddIn")
            SCCB.Text = CArray(3)
        End If

        GetCurrentValues()
        SaveButton()
    End Sub

    Private Sub TCCB_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCCB.SelectionChangeCommitted
        If CArray.Contains(TCCB.Text) And CArray(4) <> TCCB.Text Then
            MsgBox("You cannot select the same shortcut for multiple functions.", MsgBoxStyle.Information, "Change Case Excel-AddIn")
            TCCB.Text = CArray(4)
        End If

        GetCurrentValues()
        SaveButton()
    End Sub

    Sub DisableControls()
        Table.Enabled = False
        Label1.Enabled = False
        Label2.Enabled = False
        Label3.Enabled = False
        Label4.Enabled = False
        Label7.Enabled = False
        UCLabel.Enabled = False
        LCLabel.Enabled = False
        PCLabel.Enabled = False
        SCLabel.Enabled = False
        TCLabel.Enabled = False
        UCCB.Enabled = False
        LCCB.Enabled = False
        PCCB.Enabled = False
        SCCB.Enabled = False
        TCCB.Enabled = False
    End Sub

    Public Sub EnableControls()
        Table.Enabled = True
        Label1.Enabled = True
        Label2.Enabled = True
        Label3.Enabled = True
        Label4.Enabled = True
        Label7.Enabled = True
        UCLabel.Enabled = True
        LCLabel.Enabled = True
        PCLabel.Enabled = True
        SCLabel.Enabled = True
        TCLabel.Enabled = True
        UCCB.Enabled = True
        LCCB.Enabled = True
        PCCB.Enabled = True
        SCCB.Enabled = True
        TCCB.Enabled = True
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        ' Re-read the controls so the values written are the ones on screen.
        GetCurrentValues()

        My.Settings.UCSC = CArray(0)
        My.Settings.LCSC = CArray(1)
        My.Settings.PCSC = CArray(2)
        My.Settings.SCSC = CArray(3)
        My.Settings.TCSC = CArray(4)
        My.Settings.EnableShortcuts = CArray(5)

        My.Settings.Save()

        Me.Close()

        Dim xlApp = Globals.CC.Application

        ' "+^{X}" means Ctrl+Shift+X. OnKey with one argument gives the key back to Excel. The old
        ' letters are released first; otherwise a letter that was changed would stay blocked.
        For i As Integer = 0 To 4
            xlApp.OnKey("+^{" & OldArray(i) & "}")
        Next

        If My.Settings.EnableShortcuts = True Then
            KeyboardHooking.SetHook()
            ' An empty procedure name makes Excel do nothing for these keys.
            xlApp.OnKey("+^{" & My.Settings.UCSC & "}", "")
            xlApp.OnKey("+^{" & My.Settings.LCSC & "}", "")
            xlApp.OnKey("+^{" & My.Settings.PCSC & "}", "")
            xlApp.OnKey("+^{" & My.Settings.SCSC & "}", "")
            xlApp.OnKey("+^{" & My.Settings.TCSC & "}", "")
        ElseIf My.Settings.EnableShortcuts = False Then
            KeyboardHooking.ReleaseHook()
            ' These keys go back to Excel's normal behaviour while shortcuts are off.
            xlApp.OnKey("+^{" & My.Settings.UCSC & "}")
            xlApp.OnKey("+^{" & My.Settings.LCSC & "}")
            xlApp.OnKey("+^{" & My.Settings.PCSC & "}")
            xlApp.OnKey("+^{" & My.Settings.SCSC & "}")
            xlApp.OnKey("+^{" & My.Settings.TCSC & "}")
        End If

        MsgBox("Settings saved successfully.", MsgBoxStyle.Information, "Change Case Excel Add-In")

    End Sub

End Class
