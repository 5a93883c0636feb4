Public Class frmOut1

    Const C_GRAPHICS_DIR = "GRAPHICS/"

    ' Aufrufendes Hauptformular
    Public frmParent As frmMain
    ' Varianten der Berechnung: (0) Standard, (1..3) passende Varianten mit Preis
    Public aKonVariants() As String

    ' Verhindert die Neuberechnung, während die Auswahlboxen gefüllt werden
    Private bUpdating As Boolean = True

    Public Sub New(ByVal m_Parent As frmMain)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitActForm(m_Parent)

    End Sub

    ''' <summary>
    ''' Takes the inputs of the main form and computes. Where nothing fits, lblMarType stays empty,
    ''' and the main form does not show this window.
    ''' </summary>
    Private Sub InitActForm(ByVal m_Parent As frmMain)

        frmParent = m_Parent

        With frmParent.Markisenparameter
            .Markisennr = frmParent.iSelectedMarNr
            .Breite = CInt(frmParent.tbWidth.Text)
            .Befestigungsart = frmParent.cmbMountType.SelectedIndex
            .Untergrund = frmParent.cmbAttachmGround.SelectedIndex + 1
            .Distanzplatte = CInt(frmParent.tbIsolation.Text)
            .Windklasse = 2
            .Armanzahl = 0
        End With

        If Compute() Then
            lblMarType.Text = frmParent.gvBerechnungen.Markisenarten(frmParent.iSelectedMarNr).Bezeichnung.Trim
            lblWidthHeight.Text = frmParent.tbWidth.Text & " x " & frmParent.cmbHeight.Text & " mm"
            lblMountType.Text = frmParent.cmbMountType.Text
            lblAttachmentGround.Text = frmParent.cmbAttachmGround.Text
            lblIsolation2.Text = frmParent.tbIsolation.Text & " mm"
            ' Dicke nur bei Distanzplatte
            lblIsolation1.Visible = (frmParent.Markisenparameter.Befestigungsart = frmMain.C_NICHTDRUCKFEST)
            lblIsolation2.Visible = (frmParent.Markisenparameter.Befestigungsart = frmMain.C_NICHTDRUCKFEST)
        End If
        bUpdating = False

    End Sub

    ''' <summary>
    ''' Computes with the current wind class and arm count and shows the result, or says that no
    ''' bracket option fits.
    ''' </summary>
    Private Function Compute() As Boolean

        If Not frmParent.gvBerechnungen.compute_Konsolen(frmParent.Markisenparameter) Then
            MsgBox("Für diese Eingaben passt keine Konsolenvariante." & vbCrLf _
                & "Bitte Untergrund oder Befestigungsart ändern.", MsgBoxStyle.Exclamation, "Keine Lösung")
            Return False
        End If

        bUpdating = True
        With frmParent.Markisenparameter
            aKonVariants = .Varianten
            cmbWK.SelectedItem = .Windklasse.ToString()
            cmbArms.SelectedItem = .Armanzahl.ToString()
            cmbMontPlate.SelectedItem = If(.Montageplatte, "Ja", "Nein")
            tbDst_TM.Text = .TM.ToString()
            tbDst_UB.Text = .UB.ToString()
            tbDst_AB.Text = .AB.ToString()
            tbDst_OB.Text = .OB.ToString()
            tbWeightCloth.Text = .Gewicht.ToString()
            tbPressure.Text = .Staudruck.ToString()
            lblNmMar.Text = Format(.MGes, "0")
            tbKonArm.Text = .KonsolenProArm.ToString()
            tbBefKon.Text = .BefKon.ToString()
            lblAuszug.Text = Format(.Auszugskraft, "0.00")
            ' Schnellkoordinate, z.B. "2B / U1 / WK2"
            lblKonsoleOut.Text = .Ergebnis & " / U" & .Untergrund & " / WK" & .Windklasse
        End With
        bUpdating = False

        If PicKonsole1.Image IsNot Nothing Then PicKonsole1.Image.Dispose()
        PicKonsole1.Image = New Bitmap(GetMarGraphics(aKonVariants(1), frmParent.cmbMarType.Text))
        Return True

    End Function

    ''' <summary>
    ''' The drawing of the entry's first bracket for the model, GRAPHICS/&lt;model&gt;_&lt;type&gt;.JPG,
    ''' or the placeholder drawing where there is none.
    ''' </summary>
    Public Function GetMarGraphics(ByVal sKonsType As String, ByVal sMarType As String) As String
        Dim sFile As String = C_GRAPHICS_DIR & sMarType.Trim & "_" & sKonsType.Trim.Substring(1, 1) & ".JPG"

        If Not IO.File.Exists(sFile) Then sFile = C_GRAPHICS_DIR & frmMain.C_DRAWING_MISSING
        Return sFile
    End Function

    Private Sub cmbWK_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbWK.SelectedIndexChanged, cmbArms.SelectedIndexChanged
        If bUpdating Then Exit Sub

        frmParent.Markisenparameter.Windklasse = CInt(cmbWK.Text)
        frmParent.Markisenparameter.Armanzahl = CInt(cmbArms.Text)
        Compute()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim frmPrint As New frmPrint(Me)

        frmPrint.ShowDialog(Me)
        ' Infotext für den nächsten Aufruf des Druckmenüs merken
        frmParent.sSaveInfoText = frmPrint.tbText.Text
        frmPrint.Dispose()
    End Sub

    Private Sub btnVariant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVariant.Click
        Dim frmVariant As New frmVariant(Me)

        frmVariant.ShowDialog(Me)
        frmVariant.Dispose()
    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim frmInfo As New frmInfo()

        frmInfo.ShowDialog(Me)
        frmInfo.Dispose()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
