''' <summary>
''' Checks the freshly shown main form. Its tiles must be named "0" up to count minus one, and each
''' must carry the entry background. Its labels must show today's date and time. Tiles must stay
''' within the top of a short window. A mouse-up near the top-right corner must show a close button
''' that saves and closes the form.
''' </summary>
Public Class StartTests
    Inherits WiWiiScreen

    <Fact>
    Public Sub LoadShowsTileGridTimeAndDate()
        Dim grid = Tiles()
        Assert.NotEmpty(grid)
        ' Names are sorted numerically, so "10" comes after "9" and not after "1".
        Assert.Equal(Enumerable.Range(0, grid.Count).Select(Function(i) i.ToString), grid.Select(Function(t) t.Name).OrderBy(Function(n) CInt(n)))
        Dim entry = Global.WiWii.My.Resources.WiWiientry.Size
        Assert.All(grid, Sub(t) Assert.Equal(entry, t.BackgroundImage.Size))
        Dim texts = Form.Controls.OfType(Of Label).Select(Function(l) l.Text).ToList()
        Assert.Contains(Now.ToShortDateString, texts)
        ' The clock label may have been set in the previous minute. If the form loads at 12:59:59
        ' and the test runs at 13:00:00, "12:59" is accepted.
        Assert.Contains(texts, Function(t) t = Now.ToShortTimeString OrElse t = Now.AddMinutes(-1).ToShortTimeString)
        Assert.NotNull(Form.BackgroundImage)
    End Sub

    <Fact>
    Public Sub TileRowsStayInTheTopSeventyPercentOfALowWindow()
        Using low As New frm_WiWii With {.ClientSize = New Size(763, 90)}
            low.Show()
            Dim tiles = low.Controls.OfType(Of PictureBox).Where(Function(box) box IsNot low.pic_Close)
            ' 90 * 0.7 gives 63, so no tile's bottom edge may pass pixel 63.
            Assert.All(tiles, Sub(t) Assert.InRange(t.Bottom, 0, 90 * 0.7))
        End Using
    End Sub

    <Fact>
    Public Sub TopRightCornerShowsCloseButtonThatClosesAndSavesAndLeavingHidesIt()
        ' A mouse-up 30 pixels from the right edge must not show the close button, but one 5
        ' pixels from it does.
        Raise(Form, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, Form.Width - 30, 5, 0))
        Assert.False(Form.pic_Close.Visible)
        Raise(Form, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, Form.Width - 5, 5, 0))
        Assert.True(Form.pic_Close.Visible)
        Assert.True(Form.lbl_close.Visible)
        Raise(Form.pic_Close, "OnMouseLeave", EventArgs.Empty)
        Assert.False(Form.pic_Close.Visible)
        Assert.False(Form.lbl_close.Visible)
        ' Leaving hid the button, so it is shown again before it is clicked.
        Raise(Form, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, Form.Width - 5, 5, 0))
        Click(Form.pic_Close, MouseButtons.Left)
        Assert.True(Form.IsDisposed)
        Assert.True(IO.File.Exists(IO.Path.Combine(ProgramFolder, "chanells.Wii")))
    End Sub
End Class
