<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SetWiWii
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.cbo_actions = New System.Windows.Forms.ComboBox
        Me.lbl_action = New System.Windows.Forms.Label
        Me.txt_action = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.grp_Befehl = New System.Windows.Forms.GroupBox
        Me.grp_pic = New System.Windows.Forms.GroupBox
        Me.txt_pic = New System.Windows.Forms.TextBox
        Me.rdb_own = New System.Windows.Forms.RadioButton
        Me.rdb_default = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grp_Befehl.SuspendLayout()
        Me.grp_pic.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(277, 274)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'cbo_actions
        '
        Me.cbo_actions.FormattingEnabled = True
        Me.cbo_actions.Items.AddRange(New Object() {"Ausführen"})
        Me.cbo_actions.Location = New System.Drawing.Point(78, 13)
        Me.cbo_actions.Name = "cbo_actions"
        Me.cbo_actions.Size = New System.Drawing.Size(121, 21)
        Me.cbo_actions.TabIndex = 1
        '
        'lbl_action
        '
        Me.lbl_action.AutoSize = True
        Me.lbl_action.Location = New System.Drawing.Point(6, 16)
        Me.lbl_action.Name = "lbl_action"
        Me.lbl_action.Size = New System.Drawing.Size(40, 13)
        Me.lbl_action.TabIndex = 2
        Me.lbl_action.Text = "Aktion:"
        '
        'txt_action
        '
        Me.txt_action.Location = New System.Drawing.Point(78, 40)
        Me.txt_action.Name = "txt_action"
        Me.txt_action.Size = New System.Drawing.Size(327, 20)
        Me.txt_action.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Befehlszeile:"
        '
        'grp_Befehl
        '
        Me.grp_Befehl.Controls.Add(Me.lbl_action)
        Me.grp_Befehl.Controls.Add(Me.Label1)
        Me.grp_Befehl.Controls.Add(Me.cbo_actions)
        Me.grp_Befehl.Controls.Add(Me.txt_action)
        Me.grp_Befehl.Location = New System.Drawing.Point(12, 12)
        Me.grp_Befehl.Name = "grp_Befehl"
        Me.grp_Befehl.Size = New System.Drawing.Size(411, 70)
        Me.grp_Befehl.TabIndex = 5
        Me.grp_Befehl.TabStop = False
        Me.grp_Befehl.Text = "Befehl"
        '
        'grp_pic
        '
        Me.grp_pic.Controls.Add(Me.txt_pic)
        Me.grp_pic.Controls.Add(Me.rdb_own)
        Me.grp_pic.Controls.Add(Me.rdb_default)
        Me.grp_pic.Location = New System.Drawing.Point(12, 88)
        Me.grp_pic.Name = "grp_pic"
        Me.grp_pic.Size = New System.Drawing.Size(411, 81)
        Me.grp_pic.TabIndex = 6
        Me.grp_pic.TabStop = False
        Me.grp_pic.Text = "Bild"
        '
        'txt_pic
        '
        Me.txt_pic.Location = New System.Drawing.Point(98, 42)
        Me.txt_pic.Name = "txt_pic"
        Me.txt_pic.Size = New System.Drawing.Size(307, 20)
        Me.txt_pic.TabIndex = 2
        '
        'rdb_own
        '
        Me.rdb_own.AutoSize = True
        Me.rdb_own.Location = New System.Drawing.Point(6, 42)
        Me.rdb_own.Name = "rdb_own"
        Me.rdb_own.Size = New System.Drawing.Size(86, 17)
        Me.rdb_own.TabIndex = 1
        Me.rdb_own.Text = "Eigenes Bild:"
        Me.rdb_own.UseVisualStyleBackColor = True
        '
        'rdb_default
        '
        Me.rdb_default.AutoSize = True
        Me.rdb_default.Checked = True
        Me.rdb_default.Location = New System.Drawing.Point(6, 19)
        Me.rdb_default.Name = "rdb_default"
        Me.rdb_default.Size = New System.Drawing.Size(92, 17)
        Me.rdb_default.TabIndex = 0
        Me.rdb_default.TabStop = True
        Me.rdb_default.Text = "Standard-Icon"
        Me.rdb_default.UseVisualStyleBackColor = True
        '
        'frm_SetWiWii
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 315)
        Me.Controls.Add(Me.grp_pic)
        Me.Controls.Add(Me.grp_Befehl)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_SetWiWii"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Einstellungen setzen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grp_Befehl.ResumeLayout(False)
        Me.grp_Befehl.PerformLayout()
        Me.grp_pic.ResumeLayout(False)
        Me.grp_pic.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents cbo_actions As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_action As System.Windows.Forms.Label
    Friend WithEvents txt_action As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grp_Befehl As System.Windows.Forms.GroupBox
    Friend WithEvents grp_pic As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_default As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_own As System.Windows.Forms.RadioButton
    Friend WithEvents txt_pic As System.Windows.Forms.TextBox

End Class
