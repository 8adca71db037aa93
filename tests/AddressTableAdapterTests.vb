Imports System.Data
Imports System.Data.Common
Imports Xunit
Imports DataSetSample1.PersonalDataSetTableAdapters
Imports telmevik.Data

Public Class AddressTableAdapterTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test gets its own adapter
    ''' and the constructor below runs before each one.
    ''' </summary>
    Private ReadOnly adapter As New AddressTableAdapter()

    Public Sub New()
        ' Each test starts from the database as Fresh leaves it; the counts asserted below expect
        ' no address rows until the test inserts them.
        Database.Fresh("Personal.sdf")
    End Sub

    Private Function Rows() As String()
        Return Database.Lines(adapter.GetData())
    End Function

    <Fact>
    Public Sub InsertThenFillAndGetDataReadTheRows()
        Assert.Equal(1, adapter.Insert("1", "山田", "045-111", Nothing))
        adapter.Insert("2", "鈴木", Nothing, "s@example.jp")
        Dim data As New PersonalDataSet()
        Assert.Equal(2, adapter.Fill(data.Address))
        ' Row 1 has no mail and row 2 no phone, so each leaves its own column empty in the joined
        ' text.
        Assert.Equal({"1|山田|045-111|", "2|鈴木||s@example.jp"}, Rows())
        ' Find looks a row up by the table's primary key, the first column; the phone passed as
        ' Nothing is stored as a database null, not as an empty string.
        Assert.True(data.Address.Rows.Find("2").IsNull("Tel"))
    End Sub

    <Fact>
    Public Sub UpdateByValuesChangesTheKeyedRowOnly()
        adapter.Insert("1", "山田", "045-111", Nothing)
        ' Update takes the new name, phone and mail first and the key last, and returns the number
        ' of rows changed, so a key with no row, as "9" below, gives 0 without an exception.
        Assert.Equal(1, adapter.Update("山田太郎", "045-999", "t@example.jp", "1"))
        Assert.Equal(0, adapter.Update("誰か", Nothing, Nothing, "9"))
        Assert.Equal({"1|山田太郎|045-999|t@example.jp"}, Rows())
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheKeyedRow()
        adapter.Insert("1", "山田", Nothing, Nothing)
        adapter.Insert("2", "鈴木", Nothing, Nothing)
        Assert.Equal(1, adapter.Delete("1"))
        Assert.Equal({"2|鈴木||"}, Rows())
    End Sub

    <Fact>
    Public Sub UpdateOfADataSetSavesAddedChangedAndDeletedRows()
        adapter.Insert("1", "山田", Nothing, Nothing)
        adapter.Insert("2", "鈴木", Nothing, Nothing)
        Dim data As New PersonalDataSet()
        adapter.Fill(data.Address)
        data.Address.Rows.Add("3", "佐藤", "03-333", Nothing)
        data.Address.Rows.Find("2")("Tel") = "0467-22"
        data.Address.Rows.Find("1").Delete()
        ' 3 counts one added, one changed and one deleted row; after saving, the rows' changes are
        ' accepted, which HasChanges checks at the end.
        Assert.Equal(3, adapter.Update(data))
        Assert.Equal({"2|鈴木|0467-22|", "3|佐藤|03-333|"}, Rows())
        Assert.False(data.HasChanges())
    End Sub

    <Fact>
    Public Sub ADataSetComesBackFromSerializationWithItsAddressRows()
        Dim data As New PersonalDataSet()
        data.Address.Rows.Add("1", "山田", "045-111", Nothing)
        Dim xml As New Xml.Serialization.XmlSerializer(GetType(PersonalDataSet))
        Dim text As New IO.StringWriter()
        xml.Serialize(text, data)
        Assert.Equal({"1|山田|045-111|"}, Database.Lines(CType(xml.Deserialize(New IO.StringReader(text.ToString())), PersonalDataSet).Address))
        ' Both remoting formats go through the same BinaryFormatter; the Personal check shows that
        ' the copy rebuilds the typed data set's other table too, not only Address.
        For Each remoting In {SerializationFormat.Xml, SerializationFormat.Binary}
            data.RemotingFormat = remoting
            Dim stream As New IO.MemoryStream()
            Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter()
            formatter.Serialize(stream, data)
            stream.Position = 0
            Dim copy = CType(formatter.Deserialize(stream), PersonalDataSet)
            Assert.NotNull(copy.Personal)
            Assert.Equal({"1|山田|045-111|"}, Database.Lines(copy.Address))
        Next
    End Sub

    <Fact>
    Public Sub InsertRefusesAMissingKeyOrNameAndASecondRowWithTheSameKey()
        Assert.Throws(Of ArgumentNullException)("p1", Function() adapter.Insert(Nothing, "山田", Nothing, Nothing))
        Assert.Throws(Of ArgumentNullException)("p2", Function() adapter.Insert("1", Nothing, Nothing, Nothing))
        adapter.Insert("1", "山田", Nothing, Nothing)
        ' Key "1" is already stored, so the database refuses the row, and the table keeps only the
        ' first row.
        Assert.ThrowsAny(Of DbException)(Function() adapter.Insert("1", "鈴木", Nothing, Nothing))
        Assert.Equal({"1|山田||"}, Rows())
    End Sub
End Class
