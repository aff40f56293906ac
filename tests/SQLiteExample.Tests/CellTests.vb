''' <summary>
''' Checks what Form1 shows when a grid cell is clicked and how it lays out its controls on resize.
''' The click test builds a table whose row 0 holds a small red PNG and whose row 1 holds null, and
''' opens it through the shared helpers. It then fires the private click and key handlers in
''' sequence by reflection, so each step sees the panel and picture state the step before it left.
''' </summary>
Public Class CellTests

    Private Shared Function MakePicturesDatabase() As String
        Dim Png As New MemoryStream
        Using Picture As New Bitmap(4, 3)
            Graphics.FromImage(Picture).Clear(Color.Red)
            Picture.Save(Png, Imaging.ImageFormat.Png)
        End Using
        ' BitConverter writes bytes as dashed pairs such as "0A-1B", so removing the dashes gives
        ' "0A1B", the hex form SQLite takes inside an x'…' blob literal.
        Return MakeDatabase("create table pics(id integer, img blob)",
            "insert into pics values (7, x'" & BitConverter.ToString(Png.ToArray()).Replace("-", "") & "'), (8, null)")
    End Function

    <Fact>
    Public Sub ClickShowsCellPropertiesAndPicture()
        Using Form As SQLiteExample.Form1 = OpenForm(MakePicturesDatabase())
            Assert.Equal({"id", "img"}, GridColumnNames(Form))

            ' Column 0 of row 0 is the id cell, holding 7.
            CallPrivate(Form, "GridOne_CellClick", Form.GridOne, New DataGridViewCellEventArgs(0, 0))
            Assert.Contains("Column: 0" & vbNewLine & "Row: 0" & vbNewLine, Form.CellProprties.Text)
            Assert.Contains("Value: 7" & vbNewLine, Form.CellProprties.Text)
            Assert.True(Form.CellProprties.Visible)
            Assert.False(Form.PictureBox1.Visible)

            ' The img cell is expected to be formatted as a Bitmap, which brings up the picture
            ' box at the image's own 4 by 3 size.
            CallPrivate(Form, "GridOne_CellClick", Form.GridOne, New DataGridViewCellEventArgs(1, 0))
            Assert.Contains("Formatted Type: Bitmap", Form.CellProprties.Text)
            Assert.True(Form.PictureBox1.Visible)
            Assert.Equal(New Size(4, 3), Form.PictureBox1.Image.Size)
            ' The picture is drawn on the screen, not hidden behind the grid.
            Application.DoEvents()
            Using Screen As New Bitmap(1, 1)
                ' Copies the one screen pixel under the picture box's centre; it must match the
                ' red fill.
                Graphics.FromImage(Screen).CopyFromScreen(Form.PictureBox1.PointToScreen(New Point(Form.PictureBox1.Width \ 2, Form.PictureBox1.Height \ 2)), Point.Empty, Screen.Size)
                Assert.Equal(Color.Red.ToArgb(), Screen.GetPixel(0, 0).ToArgb())
            End Using

            Dim Shown As String = Form.CellProprties.Text
            ' Row index -1 is the column header, so the panel text must stay as it was.
            CallPrivate(Form, "GridOne_CellClick", Form.GridOne, New DataGridViewCellEventArgs(1, -1))
            Assert.Equal(Shown, Form.CellProprties.Text)

            ' A row with no picture still reports its cell.
            CallPrivate(Form, "GridOne_CellClick", Form.GridOne, New DataGridViewCellEventArgs(1, 1))
            Assert.Contains("Row: 1" & vbNewLine, Form.CellProprties.Text)

            ' Chr(27) is Escape, which is expected to hide both the panel and the picture.
            CallPrivate(Form, "CellProprties_KeyPress", Form.CellProprties, New KeyPressEventArgs(Chr(27)))
            Assert.False(Form.CellProprties.Visible)
            Assert.False(Form.PictureBox1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ResizeSplitsTheGridBetweenPropertiesAndPicture()
        Using Form As New SQLiteExample.Form1
            Form.Show()
            Form.GridOne.Left = 3
            ' With the grid at Left 3, a form width of 704 gives a grid width of 680, halved to
            ' 340 each for the panel and the picture, so the picture starts at 3 + 340 = 343.
            Form.Width = 704
            Assert.Equal(680, Form.GridOne.Width)
            Assert.Equal(340, Form.CellProprties.Width)
            Assert.Equal(343, Form.PictureBox1.Left)
            Assert.Equal(340, Form.PictureBox1.Width)
            Assert.Equal(Form.GridOne.Height, Form.PictureBox1.Height)
        End Using
    End Sub
End Class
