''' <summary>
''' 1日分のToDo(CSVの各行)を保持する型指定されたデータセット
''' </summary>
Public Class CSVDataSet
    Inherits DataSet

    ''' <summary>
    ''' The set's one table; it is created and added to Tables in the constructor, and CSVDataTable
    ''' returns it.
    ''' </summary>
    Private tableCSVDataTable As CSVDataTableDataTable

    Public Sub New()
        Me.DataSetName = "CSVDataSet"
        Me.tableCSVDataTable = New CSVDataTableDataTable()
        Me.Tables.Add(Me.tableCSVDataTable)
    End Sub

    Public ReadOnly Property CSVDataTable() As CSVDataTableDataTable
        Get
            Return Me.tableCSVDataTable
        End Get
    End Property

    Public Class CSVDataTableDataTable
        Inherits TypedTableBase(Of CSVDataTableRow)

        Public Sub New()
            Me.TableName = "CSVDataTable"
            ' AddCSVDataTableRow fills these columns by position, so this order and the order of
            ' its ItemArray have to stay the same, or values land in the wrong columns.
            For Each name As String In New String() {"タイトル", "内容", "備考", "カテゴリ", "進行状況"}
                Me.Columns.Add(name, GetType(String))
            Next
        End Sub

        Public Function AddCSVDataTableRow(ByVal タイトル As String, ByVal 内容 As String, ByVal 備考 As String, ByVal カテゴリ As String, ByVal 進行状況 As String) As CSVDataTableRow
            Dim row As CSVDataTableRow = CType(Me.NewRow(), CSVDataTableRow)
            ' ItemArray sets all five values by position before the row is added to Rows.
            row.ItemArray = New Object() {タイトル, 内容, 備考, カテゴリ, 進行状況}
            Me.Rows.Add(row)
            Return row
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(CSVDataTableRow)
        End Function

        ''' <summary>
        ''' Makes NewRow produce a CSVDataTableRow, which the CType in AddCSVDataTableRow depends
        ''' on; with the base DataRow the cast would fail.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New CSVDataTableRow(builder)
        End Function
    End Class

    Public Class CSVDataTableRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows come only from the table through NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public ReadOnly Property タイトル() As String
            Get
                ' CStr of a cell holding DBNull throws InvalidCastException, so these getters
                ' expect each of the five cells to hold a string.
                Return CStr(Me("タイトル"))
            End Get
        End Property

        Public ReadOnly Property 内容() As String
            Get
                Return CStr(Me("内容"))
            End Get
        End Property

        Public ReadOnly Property 備考() As String
            Get
                Return CStr(Me("備考"))
            End Get
        End Property

        Public ReadOnly Property カテゴリ() As String
            Get
                Return CStr(Me("カテゴリ"))
            End Get
        End Property

        Public ReadOnly Property 進行状況() As String
            Get
                Return CStr(Me("進行状況"))
            End Get
        End Property
    End Class
End Class
