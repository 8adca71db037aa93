Namespace Global.ChartGaiyo

    '''<summary>
    '''The sales data set whose Store table StoreTableAdapter fills and saves.
    '''</summary>
    <Global.System.Serializable()> _
    Public Class UriageDataSet
        Inherits Global.System.Data.DataSet

        Private tableStore As StoreDataTable

        Public Sub New()
            MyBase.New("UriageDataSet")
            Me.tableStore = New StoreDataTable()
            MyBase.Tables.Add(Me.tableStore)
        End Sub

        Public ReadOnly Property Store() As StoreDataTable
            Get
                Return Me.tableStore
            End Get
        End Property

        '''<summary>
        '''Monthly sales per store: YearMonth (the key), then Yokohama, Tokyo, Shinagawa and Kamakura, which may be empty.
        '''</summary>
        <Global.System.Serializable()> _
        Public Class StoreDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("Store")
                Dim columnYearMonth As Global.System.Data.DataColumn = Me.Columns.Add("YearMonth", GetType(String))
                For Each store As String In New String() {"Yokohama", "Tokyo", "Shinagawa", "Kamakura"}
                    Me.Columns.Add(store, GetType(Integer))
                Next
                Me.PrimaryKey = New Global.System.Data.DataColumn() {columnYearMonth}
            End Sub
        End Class
    End Class
End Namespace
