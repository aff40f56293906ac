Imports System.Data.SQLite
Imports System.Reflection

' The forms are shown on one screen, and a test reads the screen; they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Makes a new SQLite file in the temp folder for one test, and opens it in Form1.
''' </summary>
Module TestDatabase
    Function MakeDatabase(ParamArray Statements() As String) As String
        Dim FileName As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".db")
        Execute(FileName, Statements)
        Return FileName
    End Function

    Sub Execute(FileName As String, ParamArray Statements() As String)
        Using Connection As New SQLiteConnection("data source=" & FileName)
            Connection.Open()
            For Each Statement As String In Statements
                Using Command As New SQLiteCommand(Statement, Connection)
                    Command.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Calls one of Form1's private members, as its own handlers do.
    ''' </summary>
    Function CallPrivate(Form As SQLiteExample.Form1, Name As String, ParamArray Arguments() As Object) As Object
        Return GetType(SQLiteExample.Form1).GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, Arguments)
    End Function

    ''' <summary>
    ''' Shows a new Form1 and opens DB as CmdFile_Click does once the dialog returns its name.
    ''' </summary>
    Function OpenForm(DB As String) As SQLiteExample.Form1
        Dim Form As New SQLiteExample.Form1
        Form.Show()
        GetType(SQLiteExample.Form1).GetField("Sql3FileName", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Form, DB)
        CallPrivate(Form, "GetTableList", DB)
        Return Form
    End Function

    Function GridColumnNames(Form As SQLiteExample.Form1) As String()
        Return Form.GridOne.Columns.Cast(Of DataGridViewColumn).Select(Function(Column) Column.HeaderText).ToArray()
    End Function
End Module
