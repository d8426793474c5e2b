Partial Class Ribbon
    Inherits Microsoft.Office.Tools.Ribbon.RibbonBase

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Ribbon Designer
    'It can be modified using the Ribbon Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tab1 = New Microsoft.Office.Tools.Ribbon.RibbonTab
        Me.Group1 = New Microsoft.Office.Tools.Ribbon.RibbonGroup
        Me.SettingsButton = New Microsoft.Office.Tools.Ribbon.RibbonButton
        '
        'Tab1
        '
        Me.Tab1.Groups.Add(Me.Group1)
        Me.Tab1.Label = "Change Case"
        Me.Tab1.Name = "Tab1"
        '
        'Group1
        '
        Me.Group1.Items.Add(Me.SettingsButton)
        Me.Group1.Label = "Change Case"
        Me.Group1.Name = "Group1"
        '
        'SettingsButton
        '
        Me.SettingsButton.Label = "Settings"
        Me.SettingsButton.Name = "SettingsButton"
        '
        'Ribbon
        '
        Me.Name = "Ribbon"
        Me.Tabs.Add(Me.Tab1)
    End Sub

    Friend WithEvents Tab1 As Microsoft.Office.Tools.Ribbon.RibbonTab
    Friend WithEvents Group1 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents SettingsButton As Microsoft.Office.Tools.Ribbon.RibbonButton
End Class
