''' <summary>
''' Checks how Form1 lists a database's tables and loads the one that is picked. The database has
''' three tables, and one of them is named a"b so that its name needs quoting. Changing ComboBox1's
''' selection drives each load. xUnit makes a new instance for each test, so each test gets its own
''' fresh file.
''' </summary>
Public Class TableTests

    ''' <summary>
    ''' In SQL, "a""b" is the name a"b, and each quote inside the name is doubled once more here to
    ''' fit in a VB string.
    ''' </summary>
    Private ReadOnly DB As String = MakeDatabase(
        "create table x(a integer, b text)", "insert into x values (1, 'one'), (2, 'two')",
        "create table pics(id integer, img blob)",
        "create table ""a""""b""(q text, r text, s text)", "insert into ""a""""b"" values ('quoted', 'r', 's')")

    <Fact>
    Public Sub OpeningListsTablesSortedAndLoadsTheFirst()
        Using Form As SQLiteExample.Form1 = OpenForm(DB)
            ' The names sort as a"b, pics, x, so a"b comes first and is the table whose q, r, s
            ' columns are loaded.
            Assert.Equal({"a""b", "pics", "x"}, Form.ComboBox1.Items.Cast(Of String).ToArray())
            Assert.Equal("TableCount: 3", Form.TableCount.Text)
            Assert.True(Form.ComboBox1.Enabled)
            Assert.Equal({"q", "r", "s"}, GridColumnNames(Form))
            Assert.Equal("quoted", Form.GridOne.Rows(0).Cells(0).Value)
            Assert.Equal("Record Count: 1", Form.RecordCount.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PickingATableShowsItsOwnColumnsAndRows()
        Using Form As SQLiteExample.Form1 = OpenForm(DB)
            ' Setting SelectedItem is expected to reload the grid with that table's columns and
            ' rows.
            Form.ComboBox1.SelectedItem = "x"
            Assert.Equal({"a", "b"}, GridColumnNames(Form))
            Assert.Equal("two", Form.GridOne.Rows(1).Cells(1).Value)
            Assert.Equal("Record Count: 2", Form.RecordCount.Text)

            Form.ComboBox1.SelectedItem = "a""b"
            Assert.Equal({"q", "r", "s"}, GridColumnNames(Form))
            Assert.Equal("Record Count: 1", Form.RecordCount.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ATableThatCannotBeReadIsReported()
        Using Form As SQLiteExample.Form1 = OpenForm(DB)
            ' Dropping x after the list is built leaves x in the combo box, so picking it makes
            ' the read fail.
            Execute(DB, "drop table x")
            ' The message box is modal; a timer counts and closes it.
            Dim Boxes As Integer = 0
            Using Closer As New Timer With {.Interval = 300}
                AddHandler Closer.Tick, Sub()
                                            ' The timer ticks inside the message box's modal loop
                                            ' and closes every open form except Form1, counting
                                            ' each one.
                                            For Each Box As Form In Application.OpenForms.Cast(Of Form).Where(Function(Open) Open IsNot Form).ToArray()
                                                Boxes += 1
                                                Box.Close()
                                            Next
                                        End Sub
                Closer.Start()
                ' This blocks until the message box is closed.
                Form.ComboBox1.SelectedItem = "x"
            End Using
            Assert.Equal(1, Boxes)
            ' After a failed read, the record count is hidden rather than left showing the
            ' previous table's count.
            Assert.False(Form.RecordCount.Visible)
        End Using
    End Sub
End Class
