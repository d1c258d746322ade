<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Opens frm_WiWii as the program does and raises control events as the user's mouse would.</summary>
Public MustInherit Class WiWiiScreen
    Implements IDisposable

    Protected ReadOnly Form As frm_WiWii
    Protected ReadOnly Folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName

    Protected Sub New()
        DeleteSavedTiles()
        Form = New frm_WiWii
        Form.Show()
    End Sub

    Protected Shared ReadOnly Property ProgramFolder As String
        Get
            Return Global.WiWii.My.MyProject.Application.Info.DirectoryPath
        End Get
    End Property

    Protected Shared Sub DeleteSavedTiles()
        For Each saved In IO.Directory.GetFiles(ProgramFolder, "chanells.Wii*")
            IO.File.Delete(saved)
        Next
    End Sub

    Protected Function Tiles() As List(Of PictureBox)
        Return Form.Controls.OfType(Of PictureBox).Where(Function(box) box IsNot Form.pic_Close).ToList()
    End Function

    Protected Shared Sub Raise(target As Control, handler As String, args As EventArgs)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    Protected Shared Sub Click(target As Control, button As MouseButtons)
        Raise(target, "OnMouseClick", New MouseEventArgs(button, 1, 1, 1, 0))
    End Sub

    ''' <summary>
    ''' Right-clicks the tile while a timer plays the user: it hands the open settings dialog to
    ''' fill, presses OK or Abbrechen, then closes a message box that follows and returns its text.
    ''' </summary>
    Protected Function SetUp(tile As PictureBox, fill As Action(Of frm_SetWiWii), ok As Boolean) As String
        Dim message As String = Nothing
        Dim answered = False
        Dim user As New Timer With {.Interval = 50}
        AddHandler user.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                    Dim dialog = TryCast(open, frm_SetWiWii)
                    If dialog IsNot Nothing AndAlso dialog.Visible AndAlso Not answered Then
                        answered = True
                        fill(dialog)
                        If ok Then dialog.OK_Button.PerformClick() Else dialog.Cancel_Button.PerformClick()
                    ElseIf open.GetType().Name = "MessageBoxForm" AndAlso open.Visible Then
                        message = open.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(open)
                        open.Close()
                    End If
                Next
            End Sub
        user.Start()
        Click(tile, MouseButtons.Right)
        user.Dispose()
        Assert.True(answered, "the settings dialog did not open")
        Return message
    End Function

    ''' <summary>Chooses "Ausführen" with the given command line in the settings dialog.</summary>
    Protected Shared Sub Choose(dialog As frm_SetWiWii, path As String)
        dialog.cbo_actions.SelectedIndex = 0
        dialog.txt_action.Text = path
    End Sub

    ''' <summary>Writes a 7 by 5 picture into Folder and returns its path.</summary>
    Protected Function OwnPicture() As String
        Dim path = IO.Path.Combine(Folder, "p.png")
        Using own As New Bitmap(7, 5)
            own.Save(path, Imaging.ImageFormat.Png)
        End Using
        Return path
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.WiWii.My.MyProject.Forms.frm_SetWiWii = Nothing
        Form.Dispose()
        DeleteSavedTiles()
        IO.Directory.Delete(Folder, True)
    End Sub
End Class
