' Stand-in for the Office ribbon types (Microsoft.Office.Tools.Ribbon) that an add-in's ribbon uses:
' a ribbon holds tabs, a tab groups, a group buttons. The host shows the buttons and clicks them.
Namespace Microsoft.Office.Tools.Ribbon

    Public Class RibbonBase
        Public Property Name As String
        Public ReadOnly Property Tabs As New List(Of RibbonTab)
    End Class

    Public Class RibbonTab
        Public Property Label As String
        Public Property Name As String
        Public ReadOnly Property Groups As New List(Of RibbonGroup)
    End Class

    Public Class RibbonGroup
        Public Property Label As String
        Public Property Name As String
        Public ReadOnly Property Items As New List(Of RibbonButton)
    End Class

    Public Class RibbonButton
        Public Property Label As String
        Public Property Name As String
        Public Event Click As EventHandler(Of RibbonControlEventArgs)

        Public Sub PerformClick()
            RaiseEvent Click(Me, New RibbonControlEventArgs)
        End Sub
    End Class

    Public Class RibbonControlEventArgs
        Inherits EventArgs
    End Class

End Namespace
