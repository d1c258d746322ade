' Dialog that edits an action string held in the form's Tag: Load splits an "[exec]"-prefixed Tag
' into the combo and text box, and OK rebuilds it from them.
Imports System.Windows.Forms
Public Class frm_SetWiWii

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' Only the first combo entry writes Tag; any other selection leaves Tag as it was.
        If Me.cbo_actions.SelectedIndex = 0 Then
            Me.Tag = "[exec]" & Me.txt_action.Text
        End If
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frm_SetWiWii_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.Tag.startswith("[exec]") Then
            Me.cbo_actions.SelectedIndex = 0
            ' Remove(0, 6) drops the six characters of "[exec]", so "[exec]notepad" fills the box
            ' with "notepad".
            Me.txt_action.Text = Me.Tag.Remove(0, 6)
        End If
    End Sub
End Class
