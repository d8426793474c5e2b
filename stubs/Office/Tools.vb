' Stand-in for the Office add-in runtime (Microsoft.Office.Tools): the base class of an add-in with
' its Startup and Shutdown events, and the host's part: Load creates the add-in, hands it the
' Application and raises Startup; Unload raises Shutdown when Excel closes.
Namespace Microsoft.Office.Tools

    Public MustInherit Class AddInBase
        Public Event Startup As EventHandler
        Public Event Shutdown As EventHandler

        Private HostApplication As Object

        Protected Overridable Sub Initialize()
        End Sub

        Protected Function GetHostItem(Of T)(ByVal type As Type, ByVal name As String) As T
            Return CType(HostApplication, T)
        End Function

        Protected Overridable Function CreateRibbonObjects() As Ribbon.RibbonBase()
            Return {}
        End Function

        ''' <summary>The ribbons that the host shows, asked of the add-in once.</summary>
        Public ReadOnly Property Ribbons As Ribbon.RibbonBase()

        Public Shared Function Load(Of T As {AddInBase, New})(ByVal application As Object) As T
            Dim addIn As New T
            addIn.HostApplication = application
            addIn.Initialize()
            addIn._Ribbons = addIn.CreateRibbonObjects()
            addIn.OnStartup()
            Return addIn
        End Function

        Private Sub OnStartup()
            RaiseEvent Startup(Me, EventArgs.Empty)
        End Sub

        Public Sub Unload()
            RaiseEvent Shutdown(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
