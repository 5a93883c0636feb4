Option Strict Off
Option Explicit On

Partial Class frmOut1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If PicKonsole1.Image IsNot Nothing Then PicKonsole1.Image.Dispose()
            If Not components Is Nothing Then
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMarType = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblWidthHeight = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblMountType = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblAttachmentGround = New System.Windows.Forms.Label()
        Me.lblIsolation1 = New System.Windows.Forms.Label()
        Me.lblIsolation2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbWK = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbArms = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbMontPlate = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbDst_TM = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbDst_UB = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbDst_AB = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbDst_OB = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbWeightCloth = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tbPressure = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblNmMar = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbKonArm = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbBefKon = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblAuszug = New System.Windows.Forms.Label()
        Me.PicKonsole1 = New System.Windows.Forms.PictureBox()
        Me.lblKonsoleOut = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnVariant = New System.Windows.Forms.Button()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PicKonsole1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblMarType)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lblWidthHeight)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblMountType)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblAttachmentGround)
        Me.GroupBox1.Controls.Add(Me.lblIsolation1)
        Me.GroupBox1.Controls.Add(Me.lblIsolation2)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(528, 168)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Markise"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.cmbWK)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cmbArms)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.cmbMontPlate)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.tbDst_TM)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.tbDst_UB)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.tbDst_AB)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.tbDst_OB)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.tbWeightCloth)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.tbPressure)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.lblNmMar)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.tbKonArm)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.tbBefKon)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.lblAuszug)
        Me.GroupBox2.Location = New System.Drawing.Point(560, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(244, 388)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Berechnung"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Markisentyp:"
        '
        'lblMarType
        '
        Me.lblMarType.Location = New System.Drawing.Point(150, 20)
        Me.lblMarType.Name = "lblMarType"
        Me.lblMarType.Size = New System.Drawing.Size(360, 16)
        Me.lblMarType.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Maße (B x A):"
        '
        'lblWidthHeight
        '
        Me.lblWidthHeight.Location = New System.Drawing.Point(150, 44)
        Me.lblWidthHeight.Name = "lblWidthHeight"
        Me.lblWidthHeight.Size = New System.Drawing.Size(360, 16)
        Me.lblWidthHeight.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Befestigungsart:"
        '
        'lblMountType
        '
        Me.lblMountType.Location = New System.Drawing.Point(150, 68)
        Me.lblMountType.Name = "lblMountType"
        Me.lblMountType.Size = New System.Drawing.Size(360, 32)
        Me.lblMountType.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Untergrund:"
        '
        'lblAttachmentGround
        '
        Me.lblAttachmentGround.Location = New System.Drawing.Point(150, 108)
        Me.lblAttachmentGround.Name = "lblAttachmentGround"
        Me.lblAttachmentGround.Size = New System.Drawing.Size(360, 16)
        Me.lblAttachmentGround.TabIndex = 7
        '
        'lblIsolation1
        '
        Me.lblIsolation1.Location = New System.Drawing.Point(8, 132)
        Me.lblIsolation1.Name = "lblIsolation1"
        Me.lblIsolation1.Size = New System.Drawing.Size(134, 16)
        Me.lblIsolation1.TabIndex = 8
        Me.lblIsolation1.Text = "Distanzplattendicke:"
        Me.lblIsolation1.Visible = False
        '
        'lblIsolation2
        '
        Me.lblIsolation2.Location = New System.Drawing.Point(150, 132)
        Me.lblIsolation2.Name = "lblIsolation2"
        Me.lblIsolation2.Size = New System.Drawing.Size(360, 16)
        Me.lblIsolation2.TabIndex = 9
        Me.lblIsolation2.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(140, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Windklasse:"
        '
        'cmbWK
        '
        Me.cmbWK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWK.Items.AddRange(New Object() {"1", "2", "3"})
        Me.cmbWK.Location = New System.Drawing.Point(152, 20)
        Me.cmbWK.Name = "cmbWK"
        Me.cmbWK.Size = New System.Drawing.Size(80, 21)
        Me.cmbWK.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Anzahl Arme:"
        '
        'cmbArms
        '
        Me.cmbArms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbArms.Items.AddRange(New Object() {"2", "3", "4"})
        Me.cmbArms.Location = New System.Drawing.Point(152, 48)
        Me.cmbArms.Name = "cmbArms"
        Me.cmbArms.Size = New System.Drawing.Size(80, 21)
        Me.cmbArms.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(140, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Montageplatte:"
        '
        'cmbMontPlate
        '
        Me.cmbMontPlate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMontPlate.Items.AddRange(New Object() {"Ja", "Nein"})
        Me.cmbMontPlate.Location = New System.Drawing.Point(152, 76)
        Me.cmbMontPlate.Name = "cmbMontPlate"
        Me.cmbMontPlate.Size = New System.Drawing.Size(80, 21)
        Me.cmbMontPlate.TabIndex = 15
        Me.cmbMontPlate.Enabled = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(140, 16)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Abstand TM (mm):"
        '
        'tbDst_TM
        '
        Me.tbDst_TM.Location = New System.Drawing.Point(152, 104)
        Me.tbDst_TM.Name = "tbDst_TM"
        Me.tbDst_TM.Size = New System.Drawing.Size(80, 21)
        Me.tbDst_TM.TabIndex = 17
        Me.tbDst_TM.ReadOnly = True
        Me.tbDst_TM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 132)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 16)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Abstand UB (mm):"
        '
        'tbDst_UB
        '
        Me.tbDst_UB.Location = New System.Drawing.Point(152, 132)
        Me.tbDst_UB.Name = "tbDst_UB"
        Me.tbDst_UB.Size = New System.Drawing.Size(80, 21)
        Me.tbDst_UB.TabIndex = 19
        Me.tbDst_UB.ReadOnly = True
        Me.tbDst_UB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(140, 16)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Abstand AB (mm):"
        '
        'tbDst_AB
        '
        Me.tbDst_AB.Location = New System.Drawing.Point(152, 160)
        Me.tbDst_AB.Name = "tbDst_AB"
        Me.tbDst_AB.Size = New System.Drawing.Size(80, 21)
        Me.tbDst_AB.TabIndex = 21
        Me.tbDst_AB.ReadOnly = True
        Me.tbDst_AB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 188)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(140, 16)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Abstand OB (mm):"
        '
        'tbDst_OB
        '
        Me.tbDst_OB.Location = New System.Drawing.Point(152, 188)
        Me.tbDst_OB.Name = "tbDst_OB"
        Me.tbDst_OB.Size = New System.Drawing.Size(80, 21)
        Me.tbDst_OB.TabIndex = 23
        Me.tbDst_OB.ReadOnly = True
        Me.tbDst_OB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 216)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(140, 16)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Gewicht GT (N/qm):"
        '
        'tbWeightCloth
        '
        Me.tbWeightCloth.Location = New System.Drawing.Point(152, 216)
        Me.tbWeightCloth.Name = "tbWeightCloth"
        Me.tbWeightCloth.Size = New System.Drawing.Size(80, 21)
        Me.tbWeightCloth.TabIndex = 25
        Me.tbWeightCloth.ReadOnly = True
        Me.tbWeightCloth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 244)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(140, 16)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Staudruck q (N/qm):"
        '
        'tbPressure
        '
        Me.tbPressure.Location = New System.Drawing.Point(152, 244)
        Me.tbPressure.Name = "tbPressure"
        Me.tbPressure.Size = New System.Drawing.Size(80, 21)
        Me.tbPressure.TabIndex = 27
        Me.tbPressure.ReadOnly = True
        Me.tbPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(140, 16)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "Drehmoment MGes (Nm):"
        '
        'lblNmMar
        '
        Me.lblNmMar.Location = New System.Drawing.Point(152, 272)
        Me.lblNmMar.Name = "lblNmMar"
        Me.lblNmMar.Size = New System.Drawing.Size(80, 21)
        Me.lblNmMar.TabIndex = 29
        Me.lblNmMar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNmMar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 300)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(140, 16)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Konsolen pro Arm:"
        '
        'tbKonArm
        '
        Me.tbKonArm.Location = New System.Drawing.Point(152, 300)
        Me.tbKonArm.Name = "tbKonArm"
        Me.tbKonArm.Size = New System.Drawing.Size(80, 21)
        Me.tbKonArm.TabIndex = 31
        Me.tbKonArm.ReadOnly = True
        Me.tbKonArm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 328)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(140, 16)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Bef.mittel pro Konsole:"
        '
        'tbBefKon
        '
        Me.tbBefKon.Location = New System.Drawing.Point(152, 328)
        Me.tbBefKon.Name = "tbBefKon"
        Me.tbBefKon.Size = New System.Drawing.Size(80, 21)
        Me.tbBefKon.TabIndex = 33
        Me.tbBefKon.ReadOnly = True
        Me.tbBefKon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 356)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(140, 16)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Auszugskraft (kN):"
        '
        'lblAuszug
        '
        Me.lblAuszug.Location = New System.Drawing.Point(152, 356)
        Me.lblAuszug.Name = "lblAuszug"
        Me.lblAuszug.Size = New System.Drawing.Size(80, 21)
        Me.lblAuszug.TabIndex = 35
        Me.lblAuszug.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAuszug.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PicKonsole1
        '
        Me.PicKonsole1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicKonsole1.Location = New System.Drawing.Point(16, 192)
        Me.PicKonsole1.Name = "PicKonsole1"
        Me.PicKonsole1.Size = New System.Drawing.Size(320, 280)
        Me.PicKonsole1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicKonsole1.TabStop = False
        '
        'lblKonsoleOut
        '
        Me.lblKonsoleOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKonsoleOut.Location = New System.Drawing.Point(352, 192)
        Me.lblKonsoleOut.Name = "lblKonsoleOut"
        Me.lblKonsoleOut.Size = New System.Drawing.Size(190, 28)
        Me.lblKonsoleOut.TabIndex = 36
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(16, 496)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(114, 27)
        Me.btnPrint.TabIndex = 37
        Me.btnPrint.Text = "&Drucken"
        '
        'btnVariant
        '
        Me.btnVariant.Location = New System.Drawing.Point(150, 496)
        Me.btnVariant.Name = "btnVariant"
        Me.btnVariant.Size = New System.Drawing.Size(114, 27)
        Me.btnVariant.TabIndex = 38
        Me.btnVariant.Text = "&Varianten"
        '
        'btnInfo
        '
        Me.btnInfo.Location = New System.Drawing.Point(284, 496)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(114, 27)
        Me.btnInfo.TabIndex = 39
        Me.btnInfo.Text = "&Info"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(690, 496)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(114, 27)
        Me.btnClose.TabIndex = 40
        Me.btnClose.Text = "Sch&ließen"
        '
        'frmOut1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(820, 540)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PicKonsole1)
        Me.Controls.Add(Me.lblKonsoleOut)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnVariant)
        Me.Controls.Add(Me.btnInfo)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "frmOut1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Konsolenberechnung - Ergebnis"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PicKonsole1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMarType As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblWidthHeight As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblMountType As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblAttachmentGround As System.Windows.Forms.Label
    Friend WithEvents lblIsolation1 As System.Windows.Forms.Label
    Friend WithEvents lblIsolation2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbWK As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbArms As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbMontPlate As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbDst_TM As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbDst_UB As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbDst_AB As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbDst_OB As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbWeightCloth As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tbPressure As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblNmMar As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbKonArm As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbBefKon As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblAuszug As System.Windows.Forms.Label
    Friend WithEvents PicKonsole1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblKonsoleOut As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnVariant As System.Windows.Forms.Button
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
