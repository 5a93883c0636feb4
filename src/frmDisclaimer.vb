''' <summary>
''' Shows the disclaimer: the constructor sets the caption and label text, loads a logo bitmap and
''' an RTF document from relative paths, and the two buttons close the form with DialogResult OK or
''' Cancel.
''' </summary>
Public Class frmDisclaimer
    Inherits System.Windows.Forms.Form

#Region " Private Konstanten "
    Const C_GRAPHICS_DIR As String = "GRAPHICS/"
    ''' <summary>
    ''' These paths are relative, so they resolve against the current working directory, and a
    ''' missing file makes construction fail with an exception.
    ''' </summary>
    Const C_GALTERIO_LOGO_FILE As String = C_GRAPHICS_DIR & "BRARELIA.JPG"
    Const C_DISCLAIMER_RTFFILE As String = C_GRAPHICS_DIR & "DCLAIM.RTF"
#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitActForm()

    End Sub

#End Region

#Region " private/protected Attribute "
    Public LogoImage As Bitmap
#End Region


#Region "eigene Methoden"
    '/// Lädt das Logo-Image
    Protected Sub InitActForm()
        Me.Text = "BRARELIA Konsolenberechnungsprogramm - Disclaimer / Nutzungsvereinbarungen"
        Label1.Text = "BRARELIA Konsolenberechnungsprogramm " & ControlChars.CrLf & ControlChars.CrLf & "Disclaimer / Nutzungsvereinbarungen"

        LogoImage = New Bitmap(C_GALTERIO_LOGO_FILE)
        PicGalterioLogo.Image = LogoImage

        RichTextBox1.LoadFile(C_DISCLAIMER_RTFFILE)
    End Sub

#End Region

#Region "Event Handler"
    Private Sub btnAccept_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btncancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

End Class
