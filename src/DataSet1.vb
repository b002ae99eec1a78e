''' <summary>
''' The typed DataSet behind the All Items grid: one Items table with a row for every item of
''' every character, their shared bank, tradeskill depot and real estate.
''' </summary>
Public Class DataSet1
    Inherits DataSet

    ''' <summary>
    ''' The table is created with the DataSet instance, and the constructor adds it to Tables, so
    ''' Items is registered before any row is added.
    ''' </summary>
    Public ReadOnly Property Items As New ItemsDataTable

    Public Sub New()
        Tables.Add(Items)
    End Sub

    Public Class ItemsDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Items")
            ' Every column except Count is typed String, so an item ID is kept as text such as
            ' "12345" and sorts as text.
            For Each ColumnName As String In {"FileName", "Location", "Name", "ID", "Server", "Slot", "REName", "REOwner"}
                Columns.Add(ColumnName, GetType(String))
            Next
            ' A file that shows no count leaves Count unset, so it counts as 0.
            Columns.Add("Count", GetType(Short)).DefaultValue = CShort(0)
        End Sub

        ''' <summary>
        ''' This is the number of rows, not a sum of the Count column; the main form shows it as
        ''' "Rows:" next to the separate item total.
        ''' </summary>
        Public ReadOnly Property Count As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder below, so this cast always succeeds. The row stays
        ''' detached until it is passed to Rows.Add.
        ''' </summary>
        Public Function NewItemsRow() As ItemsRow
            Return CType(NewRow(), ItemsRow)
        End Function

        ''' <summary>
        ''' DataTable builds each row through this method, so every row in Items is an ItemsRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New ItemsRow(builder)
        End Function

        ''' <summary>
        ''' This must name the same class that NewRowFromBuilder creates.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(ItemsRow)
        End Function
    End Class

    Public Class ItemsRow
        Inherits DataRow

        ''' <summary>
        ''' The constructor is Friend because rows are made only through the table's builder, never
        ''' with New by callers.
        ''' </summary>
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property FileName As String
            Get
                ' An unset field holds DBNull, and its ToString gives "", so a getter returns an
                ' empty string rather than throwing.
                Return Me("FileName").ToString
            End Get
            Set(value As String)
                Me("FileName") = value
            End Set
        End Property

        Public Property Location As String
            Get
                Return Me("Location").ToString
            End Get
            Set(value As String)
                Me("Location") = value
            End Set
        End Property

        Public Property Name As String
            Get
                Return Me("Name").ToString
            End Get
            Set(value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property ID As String
            Get
                Return Me("ID").ToString
            End Get
            Set(value As String)
                Me("ID") = value
            End Set
        End Property

        Public Property Server As String
            Get
                Return Me("Server").ToString
            End Get
            Set(value As String)
                Me("Server") = value
            End Set
        End Property

        Public Property Count As Short
            Get
                ' The column default of 0 means a new row never holds DBNull here, so CShort
                ' succeeds.
                Return CShort(Me("Count"))
            End Get
            Set(value As Short)
                ' The Short type keeps each stored count within -32768 to 32767.
                Me("Count") = value
            End Set
        End Property

        Public Property Slot As String
            Get
                Return Me("Slot").ToString
            End Get
            Set(value As String)
                Me("Slot") = value
            End Set
        End Property

        Public Property REName As String
            Get
                Return Me("REName").ToString
            End Get
            Set(value As String)
                Me("REName") = value
            End Set
        End Property

        Public Property REOwner As String
            Get
                Return Me("REOwner").ToString
            End Get
            Set(value As String)
                Me("REOwner") = value
            End Set
        End Property
    End Class
End Class
