Option Strict Off
Option Explicit On

Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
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
        Me.components = New System.ComponentModel.Container()
        Me.cmbMarType = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tbWidth = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbHeight = New System.Windows.Forms.ComboBox()
        Me.btnCompute = New System.Windows.Forms.Button()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.ToolTipKonsolen = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnDebug1 = New System.Windows.Forms.Button()
        Me.cmbAttachmGround = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbMountType = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblIsolation = New System.Windows.Forms.Label()
        Me.tbIsolation = New System.Windows.Forms.TextBox()
        Me.lblIso_mm = New System.Windows.Forms.Label()
        Me.btnVersion = New System.Windows.Forms.Button()
        Me.Tabellen_erzeugen = New System.Windows.Forms.Button()
        Me.lblRabatt = New System.Windows.Forms.Label()
        Me.tbRabatt = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbMarType
        '
        Me.cmbMarType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMarType.Items.AddRange(New Object() {"VIVA"})
        Me.cmbMarType.Location = New System.Drawing.Point(152, 16)
        Me.cmbMarType.Name = "cmbMarType"
        Me.cmbMarType.Size = New System.Drawing.Size(264, 21)
        Me.cmbMarType.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(13, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Breite:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(280, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Ausfall:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tbWidth)
        Me.GroupBox1.Controls.Add(Me.cmbMarType)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cmbHeight)
        Me.GroupBox1.Location = New System.Drawing.Point(32, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(568, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Markisen-Definition"
        '
        'tbWidth
        '
        Me.tbWidth.AccessibleDescription = "Geben Sie hier die Breite der Markise ein"
        Me.tbWidth.Location = New System.Drawing.Point(152, 55)
        Me.tbWidth.MaxLength = 5
        Me.tbWidth.Name = "tbWidth"
        Me.tbWidth.Size = New System.Drawing.Size(68, 20)
        Me.tbWidth.TabIndex = 1
        Me.tbWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.Location = New System.Drawing.Point(13, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Modell:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(220, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "mm"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(416, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "mm"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbHeight
        '
        Me.cmbHeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHeight.Location = New System.Drawing.Point(328, 54)
        Me.cmbHeight.Name = "cmbHeight"
        Me.cmbHeight.Size = New System.Drawing.Size(88, 21)
        Me.cmbHeight.TabIndex = 2
        '
        'btnCompute
        '
        Me.btnCompute.Enabled = False
        Me.btnCompute.Location = New System.Drawing.Point(333, 368)
        Me.btnCompute.Name = "btnCompute"
        Me.btnCompute.Size = New System.Drawing.Size(114, 27)
        Me.btnCompute.TabIndex = 7
        Me.btnCompute.Text = "&Berechnen"
        '
        'btnEnd
        '
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.Location = New System.Drawing.Point(467, 368)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(113, 27)
        Me.btnEnd.TabIndex = 8
        Me.btnEnd.Text = "&Ende"
        '
        'ToolTipKonsolen
        '
        Me.ToolTipKonsolen.ShowAlways = True
        '
        'btnDebug1
        '
        Me.btnDebug1.Location = New System.Drawing.Point(32, 408)
        Me.btnDebug1.Name = "btnDebug1"
        Me.btnDebug1.Size = New System.Drawing.Size(114, 27)
        Me.btnDebug1.TabIndex = 9
        Me.btnDebug1.Text = "&Debug"
        Me.btnDebug1.Visible = False
        '
        'cmbAttachmGround
        '
        Me.cmbAttachmGround.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttachmGround.Location = New System.Drawing.Point(152, 21)
        Me.cmbAttachmGround.Name = "cmbAttachmGround"
        Me.cmbAttachmGround.Size = New System.Drawing.Size(392, 21)
        Me.cmbAttachmGround.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label7.Location = New System.Drawing.Point(13, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(134, 23)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Befestigungs-Untergrund"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbAttachmGround)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.cmbMountType)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.lblIsolation)
        Me.GroupBox2.Controls.Add(Me.tbIsolation)
        Me.GroupBox2.Controls.Add(Me.lblIso_mm)
        Me.GroupBox2.Location = New System.Drawing.Point(32, 173)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(568, 147)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Befestigungs-Optionen"
        '
        'cmbMountType
        '
        Me.cmbMountType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMountType.Location = New System.Drawing.Point(152, 69)
        Me.cmbMountType.Name = "cmbMountType"
        Me.cmbMountType.Size = New System.Drawing.Size(392, 21)
        Me.cmbMountType.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label6.Location = New System.Drawing.Point(13, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 24)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Befestigungsart:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIsolation
        '
        Me.lblIsolation.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblIsolation.Location = New System.Drawing.Point(13, 104)
        Me.lblIsolation.Name = "lblIsolation"
        Me.lblIsolation.Size = New System.Drawing.Size(134, 23)
        Me.lblIsolation.TabIndex = 1
        Me.lblIsolation.Text = "Distanzplattendicke"
        Me.lblIsolation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIsolation.Visible = False
        '
        'tbIsolation
        '
        Me.tbIsolation.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbIsolation.Location = New System.Drawing.Point(152, 104)
        Me.tbIsolation.MaxLength = 5
        Me.tbIsolation.Name = "tbIsolation"
        Me.tbIsolation.Size = New System.Drawing.Size(68, 20)
        Me.tbIsolation.TabIndex = 7
        Me.tbIsolation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbIsolation.Visible = False
        '
        'lblIso_mm
        '
        Me.lblIso_mm.Location = New System.Drawing.Point(220, 104)
        Me.lblIso_mm.Name = "lblIso_mm"
        Me.lblIso_mm.Size = New System.Drawing.Size(27, 16)
        Me.lblIso_mm.TabIndex = 1
        Me.lblIso_mm.Text = "mm"
        Me.lblIso_mm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIso_mm.Visible = False
        '
        'btnVersion
        '
        Me.btnVersion.Location = New System.Drawing.Point(184, 368)
        Me.btnVersion.Name = "btnVersion"
        Me.btnVersion.Size = New System.Drawing.Size(114, 27)
        Me.btnVersion.TabIndex = 9
        Me.btnVersion.Text = "&Versionsinfo"
        '
        'Tabellen_erzeugen
        '
        Me.Tabellen_erzeugen.Location = New System.Drawing.Point(32, 368)
        Me.Tabellen_erzeugen.Name = "Tabellen_erzeugen"
        Me.Tabellen_erzeugen.Size = New System.Drawing.Size(114, 27)
        Me.Tabellen_erzeugen.TabIndex = 10
        Me.Tabellen_erzeugen.Text = "&Tabellen erzeugen"
        Me.Tabellen_erzeugen.Visible = False
        '
        'lblRabatt
        '
        Me.lblRabatt.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRabatt.Location = New System.Drawing.Point(192, 328)
        Me.lblRabatt.Name = "lblRabatt"
        Me.lblRabatt.Size = New System.Drawing.Size(88, 23)
        Me.lblRabatt.TabIndex = 8
        Me.lblRabatt.Text = "Rabatt (%)"
        Me.lblRabatt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblRabatt.Visible = False
        '
        'tbRabatt
        '
        Me.tbRabatt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbRabatt.Location = New System.Drawing.Point(296, 328)
        Me.tbRabatt.MaxLength = 5
        Me.tbRabatt.Name = "tbRabatt"
        Me.tbRabatt.Size = New System.Drawing.Size(32, 20)
        Me.tbRabatt.TabIndex = 9
        Me.tbRabatt.Text = "0"
        Me.tbRabatt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbRabatt.Visible = False
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnCompute
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(814, 530)
        Me.Controls.Add(Me.Tabellen_erzeugen)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnDebug1)
        Me.Controls.Add(Me.btnCompute)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnEnd)
        Me.Controls.Add(Me.btnVersion)
        Me.Controls.Add(Me.lblRabatt)
        Me.Controls.Add(Me.tbRabatt)
        Me.Name = "frmMain"
        Me.Text = "Konsolenberechnungsprogramm - V1.01                   BRARELIA Sonnenschutztechnik Gm" & _
        "bH"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbMarType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbWidth As System.Windows.Forms.TextBox
    Friend WithEvents btnCompute As System.Windows.Forms.Button
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents ToolTipKonsolen As System.Windows.Forms.ToolTip
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbHeight As System.Windows.Forms.ComboBox
    Friend WithEvents btnDebug1 As System.Windows.Forms.Button
    Friend WithEvents cmbAttachmGround As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbMountType As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblIsolation As System.Windows.Forms.Label
    Friend WithEvents lblIso_mm As System.Windows.Forms.Label
    Friend WithEvents tbIsolation As System.Windows.Forms.TextBox
    Friend WithEvents btnVersion As System.Windows.Forms.Button
    Friend WithEvents Tabellen_erzeugen As System.Windows.Forms.Button
    Friend WithEvents lblRabatt As System.Windows.Forms.Label
    Friend WithEvents tbRabatt As System.Windows.Forms.TextBox
End Class
