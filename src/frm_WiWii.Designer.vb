<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_WiWii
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_WiWii))
        Me.pic_Close = New System.Windows.Forms.PictureBox
        Me.lbl_close = New System.Windows.Forms.Label
        CType(Me.pic_Close, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pic_Close
        '
        Me.pic_Close.BackColor = System.Drawing.Color.Transparent
        Me.pic_Close.Image = Global.WiWii.My.Resources.Resources.WiWii_Close
        Me.pic_Close.Location = New System.Drawing.Point(703, 12)
        Me.pic_Close.Name = "pic_Close"
        Me.pic_Close.Size = New System.Drawing.Size(48, 48)
        Me.pic_Close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic_Close.TabIndex = 0
        Me.pic_Close.TabStop = False
        Me.pic_Close.Visible = False
        '
        'lbl_close
        '
        Me.lbl_close.AutoSize = True
        Me.lbl_close.BackColor = System.Drawing.Color.Transparent
        Me.lbl_close.Location = New System.Drawing.Point(700, 63)
        Me.lbl_close.Name = "lbl_close"
        Me.lbl_close.Size = New System.Drawing.Size(57, 13)
        Me.lbl_close.TabIndex = 1
        Me.lbl_close.Text = "Beenden"
        '
        'frm_WiWii
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(763, 524)
        Me.Controls.Add(Me.lbl_close)
        Me.Controls.Add(Me.pic_Close)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_WiWii"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "WiWii"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.pic_Close, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pic_Close As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_close As System.Windows.Forms.Label
End Class
