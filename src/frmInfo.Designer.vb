Partial Class frmInfo
    Inherits System.Windows.Forms.Form

    'Überschreibungen von Dispose, um die Komponentenliste zu bereinigen..
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            For Each oImage As Drawing.Bitmap In {Tab1Image, Tab2AImage, Tab2B1Image, Tab2B2Image, Tab2B3Image, Tab2B4Image, Tab3AImage, Tab4K1Image, Tab4K2Image}
                If oImage IsNot Nothing Then oImage.Dispose()
            Next
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis:  Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Label1 As Label
    Friend WithEvents PicTab1 As PictureBox
    Friend WithEvents PicTab2A As PictureBox
    Friend WithEvents PicTab2B1 As PictureBox
    Friend WithEvents PicTab2B2 As PictureBox
    Friend WithEvents PicTab2B3 As PictureBox
    Friend WithEvents PicTab2B4 As PictureBox
    Friend WithEvents PicTab3B1 As PictureBox
    Friend WithEvents PicTab3A As PictureBox
    Friend WithEvents PicTab3B2 As PictureBox
    Friend WithEvents PicTab3B3 As PictureBox
    Friend WithEvents PicTab3B4 As PictureBox
    Friend WithEvents PicK1 As PictureBox
    Friend WithEvents PicK2 As PictureBox
    Friend WithEvents btnOk As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PicTab1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PicTab2B1 = New System.Windows.Forms.PictureBox()
        Me.PicTab2A = New System.Windows.Forms.PictureBox()
        Me.PicTab2B2 = New System.Windows.Forms.PictureBox()
        Me.PicTab2B3 = New System.Windows.Forms.PictureBox()
        Me.PicTab2B4 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PicTab3B4 = New System.Windows.Forms.PictureBox()
        Me.PicTab3B3 = New System.Windows.Forms.PictureBox()
        Me.PicTab3B1 = New System.Windows.Forms.PictureBox()
        Me.PicTab3A = New System.Windows.Forms.PictureBox()
        Me.PicTab3B2 = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.PicK1 = New System.Windows.Forms.PictureBox()
        Me.PicK2 = New System.Windows.Forms.PictureBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(0, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(944, 584)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PicTab1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(936, 558)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Beton-Untergründe"
        '
        'PicTab1
        '
        Me.PicTab1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicTab1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PicTab1.Location = New System.Drawing.Point(0, 142)
        Me.PicTab1.Name = "PicTab1"
        Me.PicTab1.Size = New System.Drawing.Size(936, 416)
        Me.PicTab1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTab1.TabIndex = 1
        Me.PicTab1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(624, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Untergründe: Beton - Zulässige zentrische Zuglast für Bolzenanker"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.PicTab2B1)
        Me.TabPage2.Controls.Add(Me.PicTab2A)
        Me.TabPage2.Controls.Add(Me.PicTab2B2)
        Me.TabPage2.Controls.Add(Me.PicTab2B3)
        Me.TabPage2.Controls.Add(Me.PicTab2B4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(936, 558)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Andere Untergr. - Einzeldübel"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(624, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Empfohlene Maximal-Lasten Lochsteine + Vollsteine"
        '
        'PicTab2B1
        '
        Me.PicTab2B1.Location = New System.Drawing.Point(16, 264)
        Me.PicTab2B1.Name = "PicTab2B1"
        Me.PicTab2B1.Size = New System.Drawing.Size(208, 272)
        Me.PicTab2B1.TabIndex = 1
        Me.PicTab2B1.TabStop = False
        '
        'PicTab2A
        '
        Me.PicTab2A.Location = New System.Drawing.Point(24, 48)
        Me.PicTab2A.Name = "PicTab2A"
        Me.PicTab2A.Size = New System.Drawing.Size(896, 200)
        Me.PicTab2A.TabIndex = 0
        Me.PicTab2A.TabStop = False
        '
        'PicTab2B2
        '
        Me.PicTab2B2.Location = New System.Drawing.Point(240, 264)
        Me.PicTab2B2.Name = "PicTab2B2"
        Me.PicTab2B2.Size = New System.Drawing.Size(208, 272)
        Me.PicTab2B2.TabIndex = 1
        Me.PicTab2B2.TabStop = False
        '
        'PicTab2B3
        '
        Me.PicTab2B3.Location = New System.Drawing.Point(464, 264)
        Me.PicTab2B3.Name = "PicTab2B3"
        Me.PicTab2B3.Size = New System.Drawing.Size(240, 272)
        Me.PicTab2B3.TabIndex = 1
        Me.PicTab2B3.TabStop = False
        '
        'PicTab2B4
        '
        Me.PicTab2B4.Location = New System.Drawing.Point(720, 264)
        Me.PicTab2B4.Name = "PicTab2B4"
        Me.PicTab2B4.Size = New System.Drawing.Size(200, 272)
        Me.PicTab2B4.TabIndex = 1
        Me.PicTab2B4.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.PicTab3B4)
        Me.TabPage3.Controls.Add(Me.PicTab3B3)
        Me.TabPage3.Controls.Add(Me.PicTab3B1)
        Me.TabPage3.Controls.Add(Me.PicTab3A)
        Me.TabPage3.Controls.Add(Me.PicTab3B2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(936, 558)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Andere Untergr. - Dübelpaare"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(624, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Empfohlene Maximal-Lasten Lochsteine + Vollsteine"
        '
        'PicTab3B4
        '
        Me.PicTab3B4.Location = New System.Drawing.Point(720, 264)
        Me.PicTab3B4.Name = "PicTab3B4"
        Me.PicTab3B4.Size = New System.Drawing.Size(200, 272)
        Me.PicTab3B4.TabIndex = 3
        Me.PicTab3B4.TabStop = False
        '
        'PicTab3B3
        '
        Me.PicTab3B3.Location = New System.Drawing.Point(464, 264)
        Me.PicTab3B3.Name = "PicTab3B3"
        Me.PicTab3B3.Size = New System.Drawing.Size(240, 272)
        Me.PicTab3B3.TabIndex = 2
        Me.PicTab3B3.TabStop = False
        '
        'PicTab3B1
        '
        Me.PicTab3B1.Location = New System.Drawing.Point(16, 264)
        Me.PicTab3B1.Name = "PicTab3B1"
        Me.PicTab3B1.Size = New System.Drawing.Size(208, 272)
        Me.PicTab3B1.TabIndex = 1
        Me.PicTab3B1.TabStop = False
        '
        'PicTab3A
        '
        Me.PicTab3A.Location = New System.Drawing.Point(24, 48)
        Me.PicTab3A.Name = "PicTab3A"
        Me.PicTab3A.Size = New System.Drawing.Size(896, 200)
        Me.PicTab3A.TabIndex = 0
        Me.PicTab3A.TabStop = False
        '
        'PicTab3B2
        '
        Me.PicTab3B2.Location = New System.Drawing.Point(240, 264)
        Me.PicTab3B2.Name = "PicTab3B2"
        Me.PicTab3B2.Size = New System.Drawing.Size(208, 272)
        Me.PicTab3B2.TabIndex = 1
        Me.PicTab3B2.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.PicK1)
        Me.TabPage4.Controls.Add(Me.PicK2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(936, 558)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Beispiele für Wert ""K"""
        '
        'PicK1
        '
        Me.PicK1.Location = New System.Drawing.Point(24, 48)
        Me.PicK1.Name = "PicK1"
        Me.PicK1.Size = New System.Drawing.Size(440, 488)
        Me.PicK1.TabIndex = 0
        Me.PicK1.TabStop = False
        '
        'PicK2
        '
        Me.PicK2.Location = New System.Drawing.Point(480, 48)
        Me.PicK2.Name = "PicK2"
        Me.PicK2.Size = New System.Drawing.Size(440, 488)
        Me.PicK2.TabIndex = 0
        Me.PicK2.TabStop = False
        '
        'btnOk
        '
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOk.Location = New System.Drawing.Point(760, 616)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 32)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "&Ok"
        '
        'frmInfo
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnOk
        Me.ClientSize = New System.Drawing.Size(960, 661)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmInfo"
        Me.Text = "Info-Fenster"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
