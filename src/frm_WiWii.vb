''' <summary>
''' Shows a full-window grid of picture tiles that each can start a program, with the current time
''' and date below the grid. Load reads the saved tile settings from chanells.Wii beside the
''' executable, derives the grid area from the form size and then calls New_WiWii_entrys, which
''' builds one PictureBox per tile and loads each tile's picture from a numbered file. The tile
''' number sits in each PictureBox's Name and indexes both WiWii_inhalt (settings) and WiWii_image
''' (pictures), so the click handler and FormClosing work on the same slots. Right-click edits a
''' tile through frm_SetWiWii, left-click runs its "[exec]" path, and closing writes both arrays
''' back to disk.
''' </summary>
Public Class frm_WiWii

    Private System_OrgCursor As Long 'Orginal Mouse Cursor
    Dim WiWii_lbl_time As New Label
    Dim WiWii_lbl_date As New Label
    ''' <summary>
    ''' Height of the upper tile area, 70% of the form height: 420 on a 600-pixel-high form.
    ''' </summary>
    Dim WiWii_obererBereich_size As Integer
    ''' <summary>
    ''' Margin around the tile area, 5% of the form height: 30 on a 600-pixel-high form.
    ''' </summary>
    Dim WiWii_Platzhalter_size As Integer
    ''' <summary>
    ''' Tile area inside the margins; on an 800 by 600 form it starts at (30, 30) and is 740 by 390.
    ''' </summary>
    Dim WiWii_entryplace As Rectangle = New Rectangle
    ''' <summary>
    ''' Number of the next tile built; it is never reset, and Load calls New_WiWii_entrys once, so
    ''' names run from 0 to tiles minus one.
    ''' </summary>
    Dim WiWiis As Integer = 0
    Dim WiWii_inhalt As System.Array
    Dim WiWii_image As System.Array

    Private Sub frm_WiWii_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The whole settings array is written as one record at record 1 of a random-access file
        ' with 32767-byte records, the same layout Load reads back.
        FileOpen(1, My.Application.Info.DirectoryPath & "\chanells.Wii", OpenMode.Random, OpenAccess.Default, OpenShare.Default, 32767)
        FilePutObject(1, WiWii_inhalt, 1)
        FileClose(1)
        For i As Integer = 0 To WiWii_image.Length - 1
            ' A slot with no picture is Nothing, so its save fails; resuming skips it and the
            ' remaining pictures are still saved.
            On Error Resume Next
            WiWii_image(i).save(IO.Path.Combine(My.Application.Info.DirectoryPath, "chanells.Wii." & i.ToString))
        Next
    End Sub

    Private Sub frm_WiWii_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        ' Without the file WiWii_inhalt stays Nothing, and New_WiWii_entrys then creates one empty
        ' string per tile.
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\chanells.Wii") Then
            FileOpen(1, My.Application.Info.DirectoryPath & "\chanells.Wii", OpenMode.Random, OpenAccess.Default, OpenShare.Default, 32767)
            FileGetObject(1, WiWii_inhalt, 1)
            FileClose(1)
        End If

        ' These sizes must be set before New_WiWii_entrys runs, because it places every tile
        ' inside WiWii_entryplace.
        WiWii_obererBereich_size = Me.Height * 0.7
        WiWii_Platzhalter_size = Me.Height * 0.05
        WiWii_entryplace.Location = New System.Drawing.Point(WiWii_Platzhalter_size, WiWii_Platzhalter_size)
        WiWii_entryplace.Size = New System.Drawing.Size(Me.Width - 2 * WiWii_Platzhalter_size, WiWii_obererBereich_size - WiWii_Platzhalter_size)


        Call New_WiWii_entrys()

        Me.BackgroundImage = My.Resources.WiWiibg

        WiWii_lbl_time.AutoSize = False
        WiWii_lbl_time.Left = 0
        ' Just under the tile area: 420 + 600 / 100 = 426 on a 600-pixel-high form; the date label
        ' sits at 420 + 60 = 480.
        WiWii_lbl_time.Top = WiWii_obererBereich_size + Me.Height / 100
        WiWii_lbl_time.Width = Me.Width
        WiWii_lbl_time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        WiWii_lbl_time.Font = New System.Drawing.Font("Sylfaen", 36, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        WiWii_lbl_time.Parent = Me
        WiWii_lbl_time.Text = My.Computer.Clock.LocalTime.ToShortTimeString
        WiWii_lbl_time.Height = 100
        WiWii_lbl_time.BackColor = Color.Transparent
        WiWii_lbl_time.ForeColor = Color.Gray

        WiWii_lbl_date.AutoSize = False
        WiWii_lbl_date.Left = 0
        WiWii_lbl_date.Top = WiWii_obererBereich_size + Me.Height / 10
        WiWii_lbl_date.Width = Me.Width
        WiWii_lbl_date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        WiWii_lbl_date.Font = New System.Drawing.Font("Sylfaen", 36, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        WiWii_lbl_date.Parent = Me
        WiWii_lbl_date.Text = My.Computer.Clock.LocalTime.Date.ToShortDateString
        WiWii_lbl_date.Height = 100
        WiWii_lbl_date.BackColor = Color.Transparent
        WiWii_lbl_date.ForeColor = Color.Black
        ' The close picture sits in the top-right corner; its label stays hidden until a click in
        ' that corner.
        pic_Close.Left = Me.Width - 52
        pic_Close.Top = 0
        lbl_close.Top = 48
        lbl_close.Left = Me.Width - lbl_close.Width
        lbl_close.Hide()

        Me.Cursor = Cursors.Default

    End Sub
    Sub New_WiWii_entrys()
        ' A missing picture file makes ReadAllBytes throw; resuming leaves that slot Nothing and
        ' the tile without an image. Reading the bytes leaves the file free for FormClosing to save.
        On Error Resume Next

        ' The tile picture is scaled as if the screen were 800 by 600.
        Dim rows = System.Math.Round((WiWii_entryplace.Height / (My.Resources.WiWiientry.Height * (Me.Height / 600)) - 0.5), 0)
        ' Taking 0.5 off before rounding counts only whole tiles: with tiles scaled to 120 by 100,
        ' 740 / 120 = 6.17 gives 5.67 and 6 columns, and 390 / 100 = 3.9 gives 3.4 and 3 rows.
        Dim cols = System.Math.Round((WiWii_entryplace.Width / (My.Resources.WiWiientry.Width * (Me.Width / 800)) - 0.5), 0)
        ' Spreads the spare width over cols + 1 equal gaps: (740 - 6 * 120) / 7 is about 2.9
        ' pixels.
        Dim newabstandx As Object = ((WiWii_entryplace.Width - (cols * (My.Resources.WiWiientry.Width * (Me.Width / 800)))) / (cols + 1))
        ' Same gap rule for rows: (390 - 3 * 100) / 4 = 22.5 pixels.
        Dim newabstandy As Object = ((WiWii_entryplace.Height - (rows * (My.Resources.WiWiientry.Height * (Me.Height / 600)))) / (rows + 1))

        ' Without a saved file, or with fewer saved settings than tiles: one empty string per tile,
        ' then the saved settings over them.
        If WiWii_inhalt Is Nothing = True OrElse WiWii_inhalt.Length < cols * rows Then
            Dim saved As System.Array = WiWii_inhalt
            WiWii_inhalt = Array.CreateInstance(GetType(String), CInt(cols * rows))
            For i As Integer = 0 To WiWii_inhalt.Length - 1
                WiWii_inhalt(i) = ""
            Next
            If saved IsNot Nothing Then Array.Copy(saved, WiWii_inhalt, saved.Length)
        End If

        ' One picture slot per tile; slot i is loaded from the file chanells.Wii.i, the same name
        ' FormClosing saves to.
        WiWii_image = Array.CreateInstance(GetType(Bitmap), CInt(cols * rows))
        For i As Integer = 0 To WiWii_image.Length - 1
            WiWii_image(i) = Drawing.Image.FromStream(New IO.MemoryStream(My.Computer.FileSystem.ReadAllBytes(IO.Path.Combine(My.Application.Info.DirectoryPath, "chanells.Wii." & i.ToString))))
        Next
        For rowsi As Integer = 1 To rows
            For colsi As Integer = 1 To cols
                Dim insert1 As New PictureBox
                insert1.BackgroundImageLayout = ImageLayout.Stretch
                insert1.BackgroundImage = My.Resources.WiWiientry
                insert1.SizeMode = PictureBoxSizeMode.CenterImage
                insert1.Parent = Me
                ' Margin, then one gap per column so far, then the tiles before this one: column 2
                ' starts at 30 + 2 * 2.9 + 120 = 155.8.
                insert1.Left = WiWii_Platzhalter_size + colsi * (newabstandx) + (colsi - 1) * (My.Resources.WiWiientry.Width * (Me.Width / 800))
                insert1.Top = WiWii_Platzhalter_size + rowsi * (newabstandy) + (rowsi - 1) * (My.Resources.WiWiientry.Height * (Me.Height / 600))
                insert1.Height = (My.Resources.WiWiientry.Height * (Me.Height / 600))
                insert1.Width = (My.Resources.WiWiientry.Width * (Me.Width / 800))
                insert1.Show()
                ' The tile number as text; the click handler converts it back to an index into
                ' WiWii_inhalt and WiWii_image.
                insert1.Name = WiWiis.ToString
                AddHandler insert1.MouseClick, AddressOf WiWii_click
                AddHandler insert1.MouseHover, AddressOf WiWii_hover
                AddHandler insert1.MouseLeave, AddressOf WiWii_leave

                ' If the lookup below fails, or reads back a blank slot of chanells.Wii as Nothing,
                ' Tag stays "" rather than Nothing, so the left-click StartsWith check still has a
                ' string.
                insert1.Tag = ""
                insert1.Tag = If(WiWii_inhalt(WiWiis), "")
                insert1.Image = WiWii_image(WiWiis)
                WiWiis = WiWiis + 1

            Next
        Next
    End Sub
    Sub WiWii_hover(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.Help
    End Sub
    Sub WiWii_leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Right-click passes the tile's setting to frm_SetWiWii through its Tag and reads the edited
    ''' value back from that Tag on OK.
    ''' </summary>
    Sub WiWii_click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = MouseButtons.Right Then

            If sender.tag Is Nothing Then
                frm_SetWiWii.Tag = ""
            Else
                frm_SetWiWii.Tag = sender.tag
            End If

            If frm_SetWiWii.ShowDialog = DialogResult.OK Then

                Dim Newvalue As String = frm_SetWiWii.Tag

                Try
                    ' The new value is stored in the settings even when its program file is
                    ' missing; the tile's own Tag changes only when the file exists.
                    WiWii_inhalt(sender.name) = Newvalue
                Catch ex As Exception
                    MsgBox("err")
                End Try


                ' Only "[exec]" values change the tile; the six-character prefix is removed to get
                ' the program path.
                If Newvalue.StartsWith("[exec]") Then
                    Dim anw As String = Newvalue.Remove(0, 6)
                    If My.Computer.FileSystem.FileExists(anw) Then
                        ' A picture chosen in the dialog is used if that file exists; otherwise
                        ' the program's associated icon is used. The tile and the saved slot each
                        ' get their own image.
                        If frm_SetWiWii.rdb_own.Checked And My.Computer.FileSystem.FileExists(frm_SetWiWii.txt_pic.Text) Then
                            sender.image = Image.FromFile(frm_SetWiWii.txt_pic.Text)
                            WiWii_image(sender.name) = Image.FromFile(frm_SetWiWii.txt_pic.Text)
                        Else
                            sender.image = Drawing.Icon.ExtractAssociatedIcon(anw).ToBitmap
                            WiWii_image(sender.name) = Drawing.Icon.ExtractAssociatedIcon(anw).ToBitmap
                        End If
                        sender.tag = Newvalue
                    Else
                        MsgBox("Anwendung existiert nicht!")
                    End If
                End If
            End If
        ElseIf e.Button = MouseButtons.Left Then
            ' Left-click runs the tile's program, quoted so paths with spaces work, maximized and
            ' focused; tiles without "[exec]" do nothing.
            If sender.tag.StartsWith("[exec]") Then
                Dim anw As String = sender.tag.Remove(0, 6)
                If My.Computer.FileSystem.FileExists(anw) Then
                    Shell("""" & anw & """", AppWinStyle.MaximizedFocus)
                End If
            End If
        End If
    End Sub

    Private Sub frm_WiWii_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' A click within 20 pixels of the top-right corner reveals the close picture and its
        ' label.
        If e.X > Me.Width - 20 And e.Y < 20 Then
            pic_Close.Show()
            lbl_close.Show()
        End If
    End Sub

    ''' <summary>
    ''' Closes the window like any other close, so FormClosing saves tiles and pictures.
    ''' </summary>
    Private Sub pic_Close_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Close.MouseClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaving the close picture hides it and its label again, so the corner click is needed to
    ''' bring them back.
    ''' </summary>
    Private Sub pic_Close_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Close.MouseLeave
        pic_Close.Hide()
        lbl_close.Hide()
    End Sub
End Class
