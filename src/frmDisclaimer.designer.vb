Partial Class frmDisclaimer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If LogoImage IsNot Nothing Then LogoImage.Dispose()
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents PicGalterioLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnAccept As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btncancel As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.PicGalterioLogo = New System.Windows.Forms.PictureBox
        Me.btnAccept = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btncancel = New System.Windows.Forms.Button
        CType(Me.PicGalterioLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.DetectUrls = False
        Me.RichTextBox1.Location = New System.Drawing.Point(8, 144)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(776, 472)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'PicGalterioLogo
        '
        Me.PicGalterioLogo.Location = New System.Drawing.Point(576, 24)
        Me.PicGalterioLogo.Name = "PicGalterioLogo"
        Me.PicGalterioLogo.Size = New System.Drawing.Size(208, 96)
        Me.PicGalterioLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicGalterioLogo.TabIndex = 1
        Me.PicGalterioLogo.TabStop = False
        '
        'btnAccept
        '
        Me.btnAccept.Location = New System.Drawing.Point(664, 640)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(120, 32)
        Me.btnAccept.TabIndex = 2
        Me.btnAccept.Text = "&Akzeptieren"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(504, 80)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "BRARELIA Konsolenberechnungsprogramm"
        '
        'btncancel
        '
        Me.btncancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btncancel.Location = New System.Drawing.Point(488, 640)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(120, 32)
        Me.btncancel.TabIndex = 2
        Me.btncancel.Text = "Programm be&enden"
        Me.btncancel.Visible = False
        '
        'frmDisclaimer
        '
        Me.AcceptButton = Me.btnAccept
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btncancel
        Me.ClientSize = New System.Drawing.Size(800, 693)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAccept)
        Me.Controls.Add(Me.PicGalterioLogo)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.btncancel)
        Me.Name = "frmDisclaimer"
        Me.Text = "frmDisclaimer"
        CType(Me.PicGalterioLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
