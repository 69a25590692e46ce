''' <summary>
''' Typed data set that holds the password history; written by hand in place of the data-set
''' generator's output.
''' </summary>
Public Class dsPass
    Inherits DataSet

    Private ReadOnly tableStoredPassword As New StoredPasswordDataTable

    Public Sub New()
        DataSetName = "dsPass"
        Tables.Add(tableStoredPassword)
    End Sub

    Public ReadOnly Property StoredPassword As StoredPasswordDataTable
        Get
            Return tableStoredPassword
        End Get
    End Property

    Public Class StoredPasswordDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("StoredPassword")
            Columns.Add("Password", GetType(String))
            Columns.Add("DateCreated", GetType(Date))
            Columns.Add("Info", GetType(String))
        End Sub

        Public Function AddStoredPasswordRow(Password As String, DateCreated As Date, Info As String) As StoredPasswordRow
            Dim row As StoredPasswordRow = CType(NewRow(), StoredPasswordRow)
            row.ItemArray = New Object() {Password, DateCreated, Info}
            Rows.Add(row)
            Return row
        End Function

        ' Every row of the table, also those read back by ReadXml, is built as a StoredPasswordRow.
        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New StoredPasswordRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(StoredPasswordRow)
        End Function
    End Class

    Public Class StoredPasswordRow
        Inherits DataRow

        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property Password As String
            Get
                Return CStr(Me("Password"))
            End Get
        End Property
    End Class
End Class
