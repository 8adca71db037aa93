Imports System.Data
Imports DataSetSample1.PersonalDataSetTableAdapters
Imports telmevik.Data

''' <summary>Goes through AddressTableAdapter's jobs and prints the Address rows after each.</summary>
Module Program

    Private ReadOnly adapter As New AddressTableAdapter()

    Sub Main()
        adapter.Insert("1", "山田太郎", "045-111-1111", "yamada@example.jp")
        ' Nothing is passed for the telephone value; a column read back as DBNull prints as an
        ' empty field in Show, since DBNull's text is empty.
        adapter.Insert("2", "鈴木花子", Nothing, "suzuki@example.jp")
        Show("Insert: two rows added")

        adapter.Update("1", "山田太郎", "045-999-9999", "taro@example.jp", "1")
        Show("Update by values: row 1 changed")

        Dim data As New PersonalDataSet()
        adapter.Fill(data.Address)
        data.Address.Rows.Add("3", "佐藤次郎", "03-333-3333", Nothing)
        ' Find looks the row up by primary key and gives Nothing when no row matches, so if row 2
        ' were missing this line would throw.
        data.Address.Rows.Find("2")("Tel") = "0467-22-2222"
        ' Delete only marks the filled row as deleted and leaves it in the table, so Update below
        ' still sees it and removes it from the database.
        data.Address.Rows.Find("1").Delete()
        Console.WriteLine("Update(dataSet): {0} rows saved", adapter.Update(data))
        Show("Update(dataSet): row 3 added, row 2 changed, row 1 deleted")

        ' GetData reads a fresh table, so deleting rows in the database inside this loop does not
        ' change the collection being looped over.
        For Each row As DataRow In adapter.GetData().Rows
            adapter.Delete(CStr(row("ID")))
        Next
        Show("Delete: every row deleted")
    End Sub

    ''' <summary>Prints the rows that GetData reads now.</summary>
    Private Sub Show(title As String)
        Console.WriteLine("== " & title)
        For Each row As DataRow In adapter.GetData().Rows
            Console.WriteLine("  {0} | {1} | {2} | {3}", row("ID"), row("Shimei"), row("Tel"), row("Mail"))
        Next
    End Sub
End Module
