Imports System.Reflection

''' <summary>Opens frm_WiWii as the program does and raises control events as the user's mouse would.</summary>
Public MustInherit Class Screen
    Implements IDisposable

    Protected ReadOnly Form As frm_WiWii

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

    Protected Shared Sub Click(target As Control, button As MouseButtons, Optional x As Integer = 1, Optional y As Integer = 1)
        Raise(target, "OnMouseClick", New MouseEventArgs(button, 1, x, y, 0))
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        DeleteSavedTiles()
    End Sub
End Class
