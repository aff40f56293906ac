Imports System.Data.SQLite

''' <summary>
''' Makes a new SQLite file in the temp folder for one test.
''' </summary>
Module TestDatabase
    Function MakeDatabase(ParamArray Statements() As String) As String
        Dim FileName As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".db")
        Using Connection As New SQLiteConnection("data source=" & FileName)
            Connection.Open()
            For Each Statement As String In Statements
                Using Command As New SQLiteCommand(Statement, Connection)
                    Command.ExecuteNonQuery()
                End Using
            Next
        End Using
        Return FileName
    End Function
End Module
