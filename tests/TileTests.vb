''' <summary>
''' Drives the settings dialog through SetUp to check tile setup, cancelling, and the message for an
''' empty or missing program. It also checks starting the tile's program with a left-click and the
''' help cursor on hover. Each test gets a new form and temporary folder. The constructor writes a
''' shell script into that folder, and running the script creates a "started" file there, so a test
''' can tell whether the program ran.
''' </summary>
Public Class TileTests
    Inherits WiWiiScreen

    ReadOnly Program As String = IO.Path.Combine(Folder, "s")

    Public Sub New()
        IO.File.WriteAllText(Program, "#!/bin/sh" & vbLf & "touch """ & Folder & "/started""" & vbLf)
        ' Shell waits for chmod to finish, so the script is executable before any test clicks a
        ' tile.
        Shell("chmod +x """ & Program & """", AppWinStyle.Hide, True)
    End Sub

    <Fact>
    Public Sub SettingUpATileShowsIconOrOwnPictureAndReopensWithItsSetting()
        Dim tile = Tiles()(0)
        ' Nothing is returned when no message box follows the OK press.
        Assert.Null(SetUp(tile, Sub(d) Choose(d, Program), True))
        Assert.Equal("[exec]" & Program, tile.Tag)
        Assert.NotNull(tile.Image)

        Dim picture = OwnPicture()
        SetUp(tile, Sub(d)
                        ' Reopening the dialog must show the saved action at index 0 and the saved
                        ' path.
                        Assert.Equal(0, d.cbo_actions.SelectedIndex)
                        Assert.Equal(Program, d.txt_action.Text)
                        d.rdb_own.Checked = True
                        d.txt_pic.Text = picture
                    End Sub, True)
        ' The 7 by 5 size shows that the own picture replaced the program icon.
        Assert.Equal(New Size(7, 5), tile.Image.Size)
    End Sub

    <Fact>
    Public Sub CancelChangesNothing()
        Dim tile = Tiles()(1)
        SetUp(tile, Sub(d) Choose(d, Program), False)
        Assert.Equal("", tile.Tag)
        Assert.Null(tile.Image)
    End Sub

    <Fact>
    Public Sub EmptyOrMissingProgramGivesMessageAndKeepsTile()
        Dim tile = Tiles()(2)
        SetUp(tile, Sub(d) Choose(d, Program), True)
        ' Assert.Same below demands this very image object, so a rejected setting may not even
        ' reload the icon.
        Dim picture = tile.Image
        For Each wrong In {"", IO.Path.Combine(Folder, "missing.sh")}
            Assert.Equal("Anwendung existiert nicht!", SetUp(tile, Sub(d) Choose(d, wrong), True))
            Assert.Equal("[exec]" & Program, tile.Tag)
            Assert.Same(picture, tile.Image)
        Next
    End Sub

    <Fact>
    Public Sub LeftClickStartsTheTilesProgramAndABlankTileDoesNothing()
        Dim started = IO.Path.Combine(Folder, "started")
        Click(Tiles()(4), MouseButtons.Left)
        ' The half-second pause gives a wrongly started program time to create the marker file.
        Threading.Thread.Sleep(500)
        Assert.False(IO.File.Exists(started))

        Dim tile = Tiles()(3)
        SetUp(tile, Sub(d) Choose(d, Program), True)
        Click(tile, MouseButtons.Left)
        Dim waited = Stopwatch.StartNew()
        ' The program starts outside the test, so the test polls every 50 ms for up to 10 seconds.
        Do Until IO.File.Exists(started) OrElse waited.Elapsed.TotalSeconds > 10
            Threading.Thread.Sleep(50)
        Loop
        Assert.True(IO.File.Exists(started))
    End Sub

    <Fact>
    Public Sub HoverShowsHelpCursorUntilTheMouseLeaves()
        ' The cursor is checked on the form rather than on the tile.
        Raise(Tiles()(0), "OnMouseHover", EventArgs.Empty)
        Assert.Equal(Cursors.Help, Form.Cursor)
        Raise(Tiles()(0), "OnMouseLeave", EventArgs.Empty)
        Assert.Equal(Cursors.Default, Form.Cursor)
    End Sub
End Class
