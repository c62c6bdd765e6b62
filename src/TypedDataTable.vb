''' <summary>
''' A table of the typed DataSets Categories and Sites: its rows are made as TRow, and For Each
''' over it gives them.
''' </summary>
Public Class TypedDataTable(Of TRow As DataRow)
    Inherits DataTable
    Implements IEnumerable

    Private ReadOnly m_NewRow As Func(Of DataRowBuilder, TRow)

    Public Sub New(ByVal szTableName As String, ByVal newRow As Func(Of DataRowBuilder, TRow), ByVal ParamArray szColumnNames() As String)
        MyBase.New(szTableName)
        m_NewRow = newRow
        For Each szColumnName As String In szColumnNames
            Me.Columns.Add(szColumnName, GetType(String))
        Next
    End Sub

    Protected Overrides Function GetRowType() As Type
        Return GetType(TRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return m_NewRow(builder)
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

End Class
