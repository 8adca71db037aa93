Imports System.IO

''' <summary>Points |DataDirectory| at a fresh copy of a part's shipped database.</summary>
Public Module Database

    Public Sub Fresh(fileName As String)
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, fileName), Path.Combine(folder, fileName))
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
    End Sub

    ''' <summary>Each row of a table as its values joined by "|".</summary>
    Public Function Lines(table As Data.DataTable) As String()
        Return table.Rows.Cast(Of Data.DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function
End Module
