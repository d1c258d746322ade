''' <summary>
''' Checks that tile settings survive closing and reopening the main form. Two tiles are set to run
''' a program, one of them with its own 7 by 5 picture, and then the form is closed. A new frm_WiWii
''' must then restore both tags and image sizes and leave other tiles blank. The second test relies
''' on the base constructor deleting saved tiles before the form opens.
''' </summary>
Public Class RestartTests
    Inherits WiWiiScreen

    <Fact>
    Public Sub ClosingSavesTilesAndTheNextStartRestoresThem()
        Dim program = IO.Path.Combine(Folder, "program with an ordinary name")
        IO.File.WriteAllText(program, "")
        SetUp(Tiles()(0), Sub(d) Choose(d, program), True)
        SetUp(Tiles()(5), Sub(d)
                              Choose(d, program)
                              d.rdb_own.Checked = True
                              d.txt_pic.Text = OwnPicture()
                          End Sub, True)
        ' The icon size is read before closing so the restored icon can be compared by size.
        Dim icon = Tiles()(0).Image.Size
        Form.Close()

        Using restarted As New frm_WiWii
            restarted.Show()
            Dim tiles = restarted.Controls.OfType(Of PictureBox).ToDictionary(Function(t) t.Name)
            Assert.Equal("[exec]" & program, tiles("0").Tag)
            Assert.Equal(icon, tiles("0").Image.Size)
            Assert.Equal("[exec]" & program, tiles("5").Tag)
            Assert.Equal(New Size(7, 5), tiles("5").Image.Size)
            Assert.Equal("", tiles("1").Tag)
            ' A left-click on an unset tile must not give it an image.
            Click(tiles("1"), MouseButtons.Left)
            Assert.Null(tiles("1").Image)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutSavedTilesEveryTileStartsBlank()
        Assert.All(Tiles(), Sub(t)
                                Assert.Equal("", t.Tag)
                                Assert.Null(t.Image)
                            End Sub)
    End Sub
End Class
