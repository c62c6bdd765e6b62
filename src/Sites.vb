''' <summary>
''' The PAD download sites, read from the site's sites.xml: one site element a row, with the site's
''' name, its URL, the Submit address that takes a PAD file and the Success text it answers with.
''' </summary>
Public Class Sites
    Inherits DataSet

    Public Shadows ReadOnly site As New TypedDataTable(Of siteRow)("site", Function(builder) New siteRow(builder), "name", "URL", "Submit", "Success")

    Public Sub New()
        MyBase.New("Sites")
        Me.Tables.Add(site)
    End Sub

    Public Class siteRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property name As String
            Get
                Return CStr(Me("name"))
            End Get
        End Property

        Public ReadOnly Property URL As String
            Get
                Return CStr(Me("URL"))
            End Get
        End Property

        Public ReadOnly Property Submit As String
            Get
                Return CStr(Me("Submit"))
            End Get
        End Property

        Public ReadOnly Property Success As String
            Get
                Return CStr(Me("Success"))
            End Get
        End Property
    End Class

End Class
