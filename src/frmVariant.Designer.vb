Partial Class frmVariant
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            For Each oPic As PictureBox In {PicVariant1A, PicVariant1B, PicVariant2A, PicVariant2B, PicVariant3A, PicVariant3B}
                If oPic.Image IsNot Nothing Then oPic.Image.Dispose()
            Next
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents PicVariant1A As System.Windows.Forms.PictureBox
    Friend WithEvents PicVariant1B As System.Windows.Forms.PictureBox
    Friend WithEvents PicVariant2A As System.Windows.Forms.PictureBox
    Friend WithEvents PicVariant2B As System.Windows.Forms.PictureBox
    Friend WithEvents PicVariant3A As System.Windows.Forms.PictureBox
    Friend WithEvents PicVariant3B As System.Windows.Forms.PictureBox
    Friend WithEvents lblVariant1 As System.Windows.Forms.Label
    Friend WithEvents lblVariant2 As System.Windows.Forms.Label
    Friend WithEvents lblVariant3 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnOk = New System.Windows.Forms.Button
        Me.PicVariant1A = New System.Windows.Forms.PictureBox
        Me.PicVariant1B = New System.Windows.Forms.PictureBox
        Me.PicVariant2A = New System.Windows.Forms.PictureBox
        Me.PicVariant2B = New System.Windows.Forms.PictureBox
        Me.PicVariant3A = New System.Windows.Forms.PictureBox
        Me.PicVariant3B = New System.Windows.Forms.PictureBox
        Me.lblVariant1 = New System.Windows.Forms.Label
        Me.lblVariant2 = New System.Windows.Forms.Label
        Me.lblVariant3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOk.Location = New System.Drawing.Point(614, 624)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(138, 33)
        Me.btnOk.TabIndex = 9
        Me.btnOk.Text = "&Ok"
        '
        'PicVariant1A
        '
        Me.PicVariant1A.Location = New System.Drawing.Point(72, 183)
        Me.PicVariant1A.Name = "PicVariant1A"
        Me.PicVariant1A.Size = New System.Drawing.Size(192, 185)
        Me.PicVariant1A.TabIndex = 10
        Me.PicVariant1A.TabStop = False
        '
        'PicVariant1B
        '
        Me.PicVariant1B.Location = New System.Drawing.Point(72, 400)
        Me.PicVariant1B.Name = "PicVariant1B"
        Me.PicVariant1B.Size = New System.Drawing.Size(192, 184)
        Me.PicVariant1B.TabIndex = 10
        Me.PicVariant1B.TabStop = False
        '
        'PicVariant2A
        '
        Me.PicVariant2A.Location = New System.Drawing.Point(312, 183)
        Me.PicVariant2A.Name = "PicVariant2A"
        Me.PicVariant2A.Size = New System.Drawing.Size(192, 185)
        Me.PicVariant2A.TabIndex = 10
        Me.PicVariant2A.TabStop = False
        '
        'PicVariant2B
        '
        Me.PicVariant2B.Location = New System.Drawing.Point(312, 400)
        Me.PicVariant2B.Name = "PicVariant2B"
        Me.PicVariant2B.Size = New System.Drawing.Size(192, 184)
        Me.PicVariant2B.TabIndex = 10
        Me.PicVariant2B.TabStop = False
        '
        'PicVariant3A
        '
        Me.PicVariant3A.Location = New System.Drawing.Point(560, 183)
        Me.PicVariant3A.Name = "PicVariant3A"
        Me.PicVariant3A.Size = New System.Drawing.Size(192, 185)
        Me.PicVariant3A.TabIndex = 10
        Me.PicVariant3A.TabStop = False
        '
        'PicVariant3B
        '
        Me.PicVariant3B.Location = New System.Drawing.Point(560, 400)
        Me.PicVariant3B.Name = "PicVariant3B"
        Me.PicVariant3B.Size = New System.Drawing.Size(192, 184)
        Me.PicVariant3B.TabIndex = 10
        Me.PicVariant3B.TabStop = False
        '
        'lblVariant1
        '
        Me.lblVariant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVariant1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblVariant1.Location = New System.Drawing.Point(82, 32)
        Me.lblVariant1.Name = "lblVariant1"
        Me.lblVariant1.Size = New System.Drawing.Size(172, 120)
        Me.lblVariant1.TabIndex = 11
        '
        'lblVariant2
        '
        Me.lblVariant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVariant2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblVariant2.Location = New System.Drawing.Point(322, 32)
        Me.lblVariant2.Name = "lblVariant2"
        Me.lblVariant2.Size = New System.Drawing.Size(172, 120)
        Me.lblVariant2.TabIndex = 11
        '
        'lblVariant3
        '
        Me.lblVariant3.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVariant3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblVariant3.Location = New System.Drawing.Point(570, 32)
        Me.lblVariant3.Name = "lblVariant3"
        Me.lblVariant3.Size = New System.Drawing.Size(173, 120)
        Me.lblVariant3.TabIndex = 11
        '
        'frmVariant
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.CancelButton = Me.btnOk
        Me.ClientSize = New System.Drawing.Size(823, 679)
        Me.Controls.Add(Me.lblVariant1)
        Me.Controls.Add(Me.PicVariant1A)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.PicVariant1B)
        Me.Controls.Add(Me.PicVariant2A)
        Me.Controls.Add(Me.PicVariant2B)
        Me.Controls.Add(Me.PicVariant3A)
        Me.Controls.Add(Me.PicVariant3B)
        Me.Controls.Add(Me.lblVariant2)
        Me.Controls.Add(Me.lblVariant3)
        Me.Name = "frmVariant"
        Me.Text = "hugo"
        Me.ResumeLayout(False)

    End Sub

End Class
