' Stand-in for the C1TrueDBGrid grid control, which no registry serves: a DataGridView that shows
' and edits the rows bound to it, with only the members Form1 uses. It deletes no rows.
Namespace Global.C1.Win.C1TrueDBGrid
    Public Enum TabActionEnum
        ColumnNavigation
    End Enum

    Public Class C1TrueDBGrid
        Inherits DataGridView

        Public Property AlternatingRows As Boolean
        Public Property FetchRowStyles As Boolean
        Public Property FilterBar As Boolean
        Public Property GroupByCaption As String
        Public ReadOnly Property Images As New List(Of Image)
        Public ReadOnly Property PreviewInfo As New PreviewInfo
        Public ReadOnly Property PrintInfo As New PrintInfo
        Public Property PropBag As String
        Public Property RecordSelectorWidth As Integer
        Public Property TabAction As TabActionEnum

        Public Sub New()
            AllowUserToDeleteRows = False
        End Sub

        Public Property AllowAddNew As Boolean
            Get
                Return AllowUserToAddRows
            End Get
            Set(value As Boolean)
                AllowUserToAddRows = value
            End Set
        End Property
    End Class

    Public Class PreviewInfo
        Public Property Location As Point
        Public Property Size As Size
        Public Property ZoomFactor As Double
    End Class

    Public Class PrintInfo
        Public Property PageSettings As Printing.PageSettings
    End Class
End Namespace
