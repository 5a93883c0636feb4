''' <summary>
''' Shows a fixed set of reference images in picture boxes, all loaded once when the form is built.
''' The constructor creates the designer controls and then runs InitActForm. InitActForm loads each
''' JPG from the GRAPHICS folder into a public Bitmap field and gives it to one or more stretched
''' picture boxes. The four table 2 images are shared with table 3 instead of being loaded twice.
''' The OK button only closes the form.
''' </summary>
Public Class frmInfo
    ''' <summary>
    ''' The folder path is relative, so the Bitmap constructor resolves it against the process's
    ''' current working directory.
    ''' </summary>
    Private Const C_GRAPHICS_DIR As String = "GRAPHICS/"

    Private Const C_TAB1_FILENAME As String = C_GRAPHICS_DIR + "UGRUND_BETON.JPG"
    Private Const C_TAB2A_FILENAME As String = C_GRAPHICS_DIR + "DB_EINZEL.JPG"
    Private Const C_TAB2B1_FILENAME As String = C_GRAPHICS_DIR + "DB_HILTI.JPG"
    Private Const C_TAB2B2_FILENAME As String = C_GRAPHICS_DIR + "DB_UPAT.JPG"
    Private Const C_TAB2B3_FILENAME As String = C_GRAPHICS_DIR + "DB_WUERTH.JPG"
    Private Const C_TAB2B4_FILENAME As String = C_GRAPHICS_DIR + "DB_FISCHER.JPG"
    Private Const C_TAB3A_FILENAME As String = C_GRAPHICS_DIR + "DB_PAARE.JPG"
    Private Const C_TAB4K1_FILENAME As String = C_GRAPHICS_DIR + "K1.JPG"
    Private Const C_TAB4K2_FILENAME As String = C_GRAPHICS_DIR + "K2.JPG"


    ''' <summary>
    ''' These fields keep every loaded Bitmap referenced while it is on screen. Tab2B1Image to
    ''' Tab2B4Image each back two picture boxes.
    ''' </summary>
    Public Tab1Image As Drawing.Bitmap
    Public Tab2AImage As Drawing.Bitmap
    Public Tab2B1Image As Drawing.Bitmap
    Public Tab2B2Image As Drawing.Bitmap
    Public Tab2B3Image As Drawing.Bitmap
    Public Tab2B4Image As Drawing.Bitmap
    Public Tab3AImage As Drawing.Bitmap

    Public Tab4K1Image As Drawing.Bitmap
    Public Tab4K2Image As Drawing.Bitmap

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf von Windows Form Designer erforderlich.
        InitializeComponent()

        'Initialisierungen nach InitializeComponent() aufrufen
        InitActForm()

    End Sub

    Protected Sub InitActForm()
        ' Tabelle 1 - Beton 
        PicTab1.SizeMode = PictureBoxSizeMode.StretchImage
        ' The Bitmap constructor throws if the file is missing or unreadable, which aborts the
        ' form's constructor. GDI+ also keeps the file locked for as long as the Bitmap lives.
        Tab1Image = New Drawing.Bitmap(C_TAB1_FILENAME)
        PicTab1.Image = Tab1Image

        ' Tabelle 2 - Einzeldübel:
        PicTab2A.SizeMode = PictureBoxSizeMode.StretchImage
        PicTab2B1.SizeMode = PictureBoxSizeMode.StretchImage
        PicTab2B2.SizeMode = PictureBoxSizeMode.StretchImage
        PicTab2B3.SizeMode = PictureBoxSizeMode.StretchImage
        PicTab2B4.SizeMode = PictureBoxSizeMode.StretchImage
        Tab2AImage = New Drawing.Bitmap(C_TAB2A_FILENAME)
        Tab2B1Image = New Drawing.Bitmap(C_TAB2B1_FILENAME)
        Tab2B2Image = New Drawing.Bitmap(C_TAB2B2_FILENAME)
        Tab2B3Image = New Drawing.Bitmap(C_TAB2B3_FILENAME)
        Tab2B4Image = New Drawing.Bitmap(C_TAB2B4_FILENAME)
        PicTab2A.Image = Tab2AImage
        PicTab2B1.Image = Tab2B1Image
        PicTab2B2.Image = Tab2B2Image
        PicTab2B3.Image = Tab2B3Image
        PicTab2B4.Image = Tab2B4Image

        ' Tabelle 3 - nur Tabelle 1 (azurblau) anzeigen:
        Tab3AImage = New Drawing.Bitmap(C_TAB3A_FILENAME)
        ' StretchImage scales each image to the box bounds without keeping its aspect ratio.
        PicTab3A.SizeMode = PictureBoxSizeMode.StretchImage
        PicTab3B1.SizeMode = PictureBoxSizeMode.StretchImage
        PicTab3B2.SizeMode = PictureBoxSizeMode.StretchImage
        PicTab3B3.SizeMode = PictureBoxSizeMode.StretchImage
        PicTab3B4.SizeMode = PictureBoxSizeMode.StretchImage
        PicTab3A.Image = Tab3AImage
        ' These are the same Bitmap objects shown on table 2, so disposing one would blank both
        ' boxes.
        PicTab3B1.Image = Tab2B1Image
        PicTab3B2.Image = Tab2B2Image
        PicTab3B3.Image = Tab2B3Image
        PicTab3B4.Image = Tab2B4Image

        ' Tabelle 4 - K-Beispiele:
        PicK1.SizeMode = PictureBoxSizeMode.StretchImage
        PicK2.SizeMode = PictureBoxSizeMode.StretchImage
        Tab4K1Image = New Drawing.Bitmap(C_TAB4K1_FILENAME)
        Tab4K2Image = New Drawing.Bitmap(C_TAB4K2_FILENAME)
        PicK1.Image = Tab4K1Image
        PicK2.Image = Tab4K2Image

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Kein Rückgabewert, nur Form schließen:
        Me.DialogResult = DialogResult.None
        Me.Close()
    End Sub
End Class
