''' <summary>
''' The download sites' software categories, read from the site's categories.xml: one category
''' element a row, its name element the column name.
''' </summary>
Public Class Categories
    Inherits DataSet

    Public ReadOnly category As New TypedDataTable(Of categoryRow)("category", Function(builder) New categoryRow(builder), "name")

    Public Sub New()
        MyBase.New("Categories")
        Me.Tables.Add(category)
    End Sub

    Public Class categoryRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property name As String
            Get
                Return CStr(Me("name"))
            End Get
        End Property
    End Class

End Class
