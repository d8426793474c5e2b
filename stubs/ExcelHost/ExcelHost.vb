' Stand-in for Excel, to try the add-in by hand: a window with a sheet of cells (columns from A, rows
' from 1) whose selected cells are Application.Selection, and the add-in's ribbon as buttons above
' it. It loads the add-in as Excel does, hands each keystroke to the keyboard hook first (through
' the user32 stand-in) and unloads the add-in when the window closes.

Public Class ExcelHost
    Inherits Form

    Private ReadOnly App As New Excel.Application
    Private ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ColumnCount = 26, .RowCount = 100}
    Private ReadOnly AddIn As CC
    ' Set from a key that the hook swallowed to the next key or click: the grid begins no edit for it.
    Private Swallowed As Boolean

    Public Sub New()
        Text = "Excel stand-in"
        Size = New Size(800, 500)
        For column = 0 To 25
            Grid.Columns(column).HeaderText = ChrW(AscW("A") + column)
        Next
        For row = 0 To 99
            Grid.Rows(row).HeaderCell.Value = CStr(row + 1)
        Next
        AddHandler Grid.CellValueChanged, Sub(sender, e) App.ActiveSheet.Values(New Point(e.ColumnIndex + 1, e.RowIndex + 1)) = Grid(e.ColumnIndex, e.RowIndex).Value
        AddHandler Grid.SelectionChanged, Sub() App.Selection = New Excel.Range(App.ActiveSheet, Grid.SelectedCells.Cast(Of DataGridViewCell)().Select(Function(cell) New Point(cell.ColumnIndex + 1, cell.RowIndex + 1)))
        AddHandler Grid.CellBeginEdit, Sub(sender, e) e.Cancel = Swallowed
        AddHandler Grid.MouseDown, Sub() Swallowed = False
        Dim ribbonBar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        Controls.Add(Grid)
        Controls.Add(ribbonBar)

        AddIn = Microsoft.Office.Tools.AddInBase.Load(Of CC)(App)
        For Each ribbon In AddIn.Ribbons
            For Each group In ribbon.Tabs.SelectMany(Function(tab) tab.Groups)
                For Each item In group.Items
                    Dim ribbonButton = item
                    Dim shown As New Button With {.Text = item.Label, .AutoSize = True}
                    AddHandler shown.Click, Sub() ribbonButton.PerformClick()
                    ribbonBar.Controls.Add(shown)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Every key pressed in the window, a cell's edit box too, goes to the hook first. One that the
    ''' hook swallows does nothing else, and the sheet shows what it changed.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Swallowed = User32.DeliverKey(keyData And Keys.KeyCode, keyData.HasFlag(Keys.Control), keyData.HasFlag(Keys.Shift), False)
        If Not Swallowed Then Return MyBase.ProcessCmdKey(msg, keyData)
        Grid.CancelEdit()
        Grid.EndEdit()
        For Each cell In App.ActiveSheet.Values.ToList()
            Grid(cell.Key.X - 1, cell.Key.Y - 1).Value = cell.Value
        Next
        Return True
    End Function

    Private Sub Host_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        AddIn.Unload()
    End Sub

    <STAThread>
    Shared Sub Main()
        Application.Run(New ExcelHost)
    End Sub
End Class
