''' <summary>
''' Calls Form1.Sql3GetDataTable directly, without showing the form, and checks the rows it returns
''' and the code and message it leaves behind in Sql3ErrorCode and Sql3ErrorMsg.
''' </summary>
Public Class Sql3GetDataTableTests

    <Fact>
    Public Sub GoodQueryReturnsRowsAndCodeZero()
        Dim DB As String = MakeDatabase("create table x(a integer, b text)", "insert into x values (1, 'one'), (2, 'two')")
        Using Form As New SQLiteExample.Form1
            Dim Table As DataTable = Form.Sql3GetDataTable(DB, "select * from x order by a")
            ' The code is kept as a string, and "0" marks success.
            Assert.Equal("0", Form.Sql3ErrorCode)
            Assert.Equal(2, Table.Rows.Count)
            Assert.Equal("two", Table.Rows(1)("b"))
        End Using
    End Sub

    <Fact>
    Public Sub ErrorsSetCodeAndMessage()
        Dim DB As String = MakeDatabase("create table x(a integer)")
        Dim NotDB As String = Path.GetTempFileName()
        ' The file gets text so that it is not empty, since SQLite opens an empty file as a new
        ' database.
        File.WriteAllText(NotDB, "This is a plain text file and not an SQLite database at all.")
        Using Form As New SQLiteExample.Form1
            Assert.Equal(0, Form.Sql3GetDataTable(DB & ".missing", "select * from x").Rows.Count)
            ' -20 and -30 are the form's own codes for a missing file and an empty query, while 1
            ' and 26 below are SQLite's result codes for an SQL error and a file that is not a
            ' database.
            Assert.Equal("-20", Form.Sql3ErrorCode)
            Assert.Contains("not found", Form.Sql3ErrorMsg)

            Form.Sql3GetDataTable(DB, "")
            Assert.Equal("-30", Form.Sql3ErrorCode)

            Form.Sql3GetDataTable(DB, "select * from nosuchtable")
            Assert.Equal("1", Form.Sql3ErrorCode)
            Assert.Contains("nosuchtable", Form.Sql3ErrorMsg)

            Form.Sql3GetDataTable(NotDB, "select * from x")
            Assert.Equal("26", Form.Sql3ErrorCode)
        End Using
    End Sub
End Class
