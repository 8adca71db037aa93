Imports System.Data
Imports ChartGaiyo
Imports ChartGaiyo.UriageDataSetTableAdapters

''' <summary>Goes through StoreTableAdapter's jobs and prints the Store rows after each.</summary>
Module Program

    Private ReadOnly adapter As New StoreTableAdapter()

    Sub Main()
        adapter.Insert("2010/04", 120, 200, 80, 45)
        adapter.Insert("2010/05", 130, 210, Nothing, 50)
        Show("Insert: two months added (Shinagawa empty in 2010/05)")

        adapter.Update(135, 215, 90, 55, "2010/05")
        Show("Update by values: 2010/05 changed")

        Dim table As UriageDataSet.StoreDataTable = adapter.GetData()
        ' Rows.Add fills columns in the order StoreDataTable adds them (YearMonth, Yokohama,
        ' Tokyo, Shinagawa, Kamakura), so this month's Tokyo is 220.
        table.Rows.Add("2010/06", 140, 220, 95, 60)
        ' Find works because StoreDataTable makes YearMonth its primary key; a month not in the
        ' table gives Nothing and this line would throw.
        table.Rows.Find("2010/05")("Tokyo") = 230
        ' Delete only marks the row as deleted, so the Update below still sees it and removes the
        ' month from the database.
        table.Rows.Find("2010/04").Delete()
        Console.WriteLine("Update(table): {0} rows saved", adapter.Update(table))
        Show("Update(table): 2010/06 added, 2010/05 changed, 2010/04 deleted")

        ' The loop runs over a table GetData has just read, so deleting months in the database
        ' does not change the rows being looped over.
        For Each row As DataRow In adapter.GetData().Rows
            adapter.Delete(CStr(row("YearMonth")))
        Next
        Show("Delete: every month deleted")
    End Sub

    ''' <summary>Prints the rows that GetData reads now.</summary>
    Private Sub Show(title As String)
        Console.WriteLine("== " & title)
        For Each row As DataRow In adapter.GetData().Rows
            Console.WriteLine("  {0} | {1} | {2} | {3} | {4}", row("YearMonth"), row("Yokohama"), row("Tokyo"), row("Shinagawa"), row("Kamakura"))
        Next
    End Sub
End Module
