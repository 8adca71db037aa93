Imports System.Data
Imports Xunit
Imports ChartGaiyo
Imports ChartGaiyo.UriageDataSetTableAdapters

Public Class StoreTableAdapterTests

    ''' <summary>
    ''' xUnit builds a new instance of this class for every test, so each test gets its own adapter,
    ''' and the constructor below runs again before each one.
    ''' </summary>
    Private ReadOnly adapter As New StoreTableAdapter()

    Public Sub New()
        ' Every test assumes the Store table starts empty; for example, Fill returns 1 after a
        ' single insert, and Rows lists only what that test inserted.
        Database.Fresh("Uriage.sdf")
    End Sub

    Private Function Rows() As String()
        ' Returns one string per row, with the month first and the four values after it, joined by
        ' "|", so the assertions can compare whole tables at once.
        Return Database.Lines(adapter.GetData())
    End Function

    <Fact>
    Public Sub InsertStoresEmptyIntegersAsNullAndFillReadsThemBackEmpty()
        ' Nothing goes into the integer columns as a database null. The expected
        ' "2010/04|120||80|" shows that Tokyo is the third field and Kamakura the fifth.
        adapter.Insert("2010/04", 120, Nothing, 80, Nothing)
        Dim data As New UriageDataSet()
        Assert.Equal(1, adapter.Fill(data.Store))
        ' Find works only because the month is the table's primary key.
        Dim row = data.Store.Rows.Find("2010/04")
        Assert.Equal(120, CInt(row("Yokohama")))
        Assert.True(row.IsNull("Tokyo") AndAlso row.IsNull("Kamakura"))
        Assert.Equal({"2010/04|120||80|"}, Rows())
    End Sub

    <Fact>
    Public Sub UpdateByValuesChangesTheKeyedMonthOnly()
        adapter.Insert("2010/04", 1, 2, 3, 4)
        ' The month to update comes last. The count is the number of rows changed, and a month
        ' that matches no row gives 0 rather than an error.
        Assert.Equal(1, adapter.Update(10, Nothing, 30, 40, "2010/04"))
        Assert.Equal(0, adapter.Update(1, 1, 1, 1, "1999/01"))
        Assert.Equal({"2010/04|10||30|40"}, Rows())
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheKeyedMonth()
        adapter.Insert("2010/04", 1, 2, 3, 4)
        adapter.Insert("2010/05", 5, 6, 7, 8)
        Assert.Equal(1, adapter.Delete("2010/04"))
        Assert.Equal({"2010/05|5|6|7|8"}, Rows())
    End Sub

    <Fact>
    Public Sub UpdateOfATableSavesAddedChangedAndDeletedRows()
        adapter.Insert("2010/04", 1, 2, 3, 4)
        adapter.Insert("2010/05", 5, 6, 7, 8)
        Dim table = adapter.GetData()
        table.Rows.Add("2010/06", 9, 10, 11, 12)
        table.Rows.Find("2010/05")("Tokyo") = 60
        table.Rows.Find("2010/04").Delete()
        ' GetData leaves every row Unchanged, so only the three edits are saved: 2010/06 added,
        ' 2010/05 modified and 2010/04 deleted.
        Assert.Equal(3, adapter.Update(table))
        Assert.Equal({"2010/05|5|60|7|8", "2010/06|9|10|11|12"}, Rows())
    End Sub

    <Fact>
    Public Sub InsertRefusesAMissingMonthAndASecondRowForTheSameMonth()
        ' The adapter rejects a null month itself and names its parameter "p1".
        Assert.Throws(Of ArgumentNullException)("p1", Function() adapter.Insert(Nothing, 1, 2, 3, 4))
        adapter.Insert("2010/04", 1, 2, 3, 4)
        ' ThrowsAny accepts any provider-specific DbException subclass for the duplicate key, and
        ' the next check shows the first row is left as it was.
        Assert.ThrowsAny(Of Common.DbException)(Function() adapter.Insert("2010/04", 5, 6, 7, 8))
        Assert.Equal({"2010/04|1|2|3|4"}, Rows())
    End Sub
End Class
