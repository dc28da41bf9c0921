' Stand-in for the C1TrueDBGrid grid control, which no registry serves: a DataGridView that shows
' and edits the rows bound to it, with only the members Form1 uses. It deletes no rows.
' It fills itself from the bound DataTable and writes the user's changes back to it: Mono's
' bound DataGridView loses the rows a user adds.
Namespace Global.C1.Win.C1TrueDBGrid
    Public Enum TabActionEnum
        ColumnNavigation
    End Enum

    Public Class C1TrueDBGrid
        Inherits DataGridView

        Public Event AfterInsert As EventHandler
        Public Event AfterUpdate As EventHandler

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

        Private Table As DataTable
        Private EditedRow As DataGridViewRow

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

        Public Shadows Property DataSource As Object
            Get
                Return Table
            End Get
            Set(value As Object)
                Table = Nothing
                EditedRow = Nothing
                Rows.Clear()
                Columns.Clear()
                For Each column As DataColumn In value.Columns
                    Columns(Columns.Add(column.ColumnName, column.ColumnName)).ValueType = column.DataType
                Next
                For Each row As DataRow In value.Rows
                    Rows(Rows.Add(row.ItemArray)).Tag = row
                Next
                Table = value
            End Set
        End Property

        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If Table Is Nothing Then Return
            EditedRow = Rows(e.RowIndex)
            If EditedRow.Tag IsNot Nothing Then EditedRow.Tag(e.ColumnIndex) = If(EditedRow.Cells(e.ColumnIndex).Value, DBNull.Value)
        End Sub

        ' The row the user leaves is committed; a new one is added to the table with all its cells.
        Protected Overrides Sub OnRowEnter(e As DataGridViewCellEventArgs)
            MyBase.OnRowEnter(e)
            Dim edited = EditedRow
            If edited Is Nothing OrElse edited.Index = e.RowIndex Then Return
            EditedRow = Nothing
            If edited.Tag IsNot Nothing Then
                RaiseEvent AfterUpdate(Me, EventArgs.Empty)
            Else
                edited.Tag = Table.Rows.Add((From cell As DataGridViewCell In edited.Cells Select If(cell.Value, DBNull.Value)).ToArray())
                RaiseEvent AfterInsert(Me, EventArgs.Empty)
            End If
        End Sub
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
