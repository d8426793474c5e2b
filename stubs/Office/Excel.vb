' Stand-in for Excel's object model (Microsoft.Office.Interop.Excel): an Application with OnKey and
' Selection, a sheet of cells, and ranges of its cells. It keeps values and does not calculate.

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        ''' <summary>The procedure given to OnKey for each key that is not Excel's own; "" blocks the key.</summary>
        Public ReadOnly KeyProcedures As New Dictionary(Of String, Object)
        Public ReadOnly ActiveSheet As New Worksheet
        Public Property Selection As Object

        Public Sub OnKey(ByVal Key As String, Optional ByVal Procedure As Object = Nothing)
            If Procedure Is Nothing Then
                KeyProcedures.Remove(Key)
            Else
                KeyProcedures(Key) = Procedure
            End If
        End Sub
    End Class

    Public Class Worksheet
        ''' <summary>The cells that hold something, by column (X) and row (Y), from 1.</summary>
        Public ReadOnly Values As New Dictionary(Of Drawing.Point, Object)
    End Class

    ''' <summary>Some cells of a sheet; walking it gives each cell as a range of its own.</summary>
    Public Class Range
        Implements IEnumerable

        Private ReadOnly Sheet As Worksheet
        Private ReadOnly Places As List(Of Drawing.Point)

        Public Sub New(ByVal sheet As Worksheet, ByVal places As IEnumerable(Of Drawing.Point))
            Me.Sheet = sheet
            Me.Places = places.ToList()
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return Me
            End Get
        End Property

        ''' <summary>The first cell's value; setting it sets every cell. Text that starts with "=" is a formula.</summary>
        Public Property Value As Object
            Get
                Dim found As Object = Nothing
                Sheet.Values.TryGetValue(Places(0), found)
                Return found
            End Get
            Set(ByVal value As Object)
                For Each place In Places
                    Sheet.Values(place) = value
                Next
            End Set
        End Property

        Public ReadOnly Property HasFormula As Boolean
            Get
                Return Places.All(Function(place) Sheet.Values.ContainsKey(place) AndAlso CStr(Sheet.Values(place)).StartsWith("="))
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Places.Select(Function(place) New Range(Sheet, {place})).GetEnumerator()
        End Function
    End Class

End Namespace
