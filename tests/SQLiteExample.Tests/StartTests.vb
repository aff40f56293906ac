''' <summary>
''' Creates the main form the way the application framework does, by calling its non-public
''' OnCreateMainForm through reflection, and then checks the form's state when it is first shown,
''' before any database is opened.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MyApplicationStartsForm1AsMainForm()
        Dim App = SQLiteExample.My.MyProject.Application
        App.GetType().GetMethod("OnCreateMainForm", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(App, Nothing)
        Dim Form As SQLiteExample.Form1 = App.ApplicationContext.MainForm
        Form.Show()
        Try
            Assert.Equal("SQLite Example with RUNTIME Parameters Example (Visual Studio 2013, Visual Basic)", Form.Text)
            Assert.Equal("Open SQLite DB", Form.CmdFile.Text)
            Assert.False(Form.ComboBox1.Enabled)
            Assert.False(Form.TableCount.Visible)
            Assert.False(Form.RecordCount.Visible)
            Assert.NotNull(Form.PictureBox2.Image)
            Assert.NotNull(Form.Icon)
        Finally
            ' Closing in Finally keeps a failed assertion from leaving the form open on the screen
            ' that the next test uses.
            Form.Close()
        End Try
    End Sub
End Class
