' Draws a one-page printout of the values shown on the parent frmOut1 form and offers preview,
' printing and page setup for it. InitActForm takes the page settings and the info text from the
' parent's own parent form. Page setup writes changed settings back to that form, and preview and
' print assign them to PrintDocument1 before rendering. PrintPage reads the parent's labels, combo
' boxes and text boxes at the moment it draws, so the page shows whatever the parent currently
' displays. GetPrice pulls the price text out of each console variant string.
Imports System.Drawing.Printing

Partial Public Class frmPrint

    ''' <summary>
    ''' Relative folder, so the logo file is looked up against the process's current working
    ''' directory when the bitmap is loaded.
    ''' </summary>
    Const C_GRAPHICS_DIR = "GRAPHICS/"

    Const C_RAU_LOGO_FILE = C_GRAPHICS_DIR & "BRARELIA.JPG"

    ' Sub-Main-Form aufrufendes Formular
    Public frmParent As frmOut1
    ' Drucker-Eistellunge (Seitenausricht. etc.)
    Public sPageSettings As PageSettings

    ''' <summary>
    ''' The parent must not be Nothing, because InitActForm reaches through it to the parent's own
    ''' parent for settings, info text and version.
    ''' </summary>
    Public Sub New(ByVal m_Parent As frmOut1)
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        InitActForm(m_Parent)

    End Sub

#Region "Zugehörige Methoden"

    ' Initialisieren der Formularausgabe
    Private Sub InitActForm(ByVal m_Parent As frmOut1)

        Me.Text = "Druck-Menü"

        frmParent = m_Parent

        ' PageSettings is a class, so this field and the parent's parent refer to the same
        ' settings object.
        sPageSettings = frmParent.frmParent.sSavePageSettings

        tbText.Text = frmParent.frmParent.sSaveInfoText

        ToolTipfrmPrint.SetToolTip(btnClose, "Schließt die Druckoptions-Maske")
        ToolTipfrmPrint.SetToolTip(btnPageSetup, "Hier kann das Seitenlayout (Ränder, Ausrichtung etc.) geändert werden")
        ToolTipfrmPrint.SetToolTip(btnPreview, "Zeigt das Druckergebnis auf dem Bildschirm an")
        ToolTipfrmPrint.SetToolTip(btnPrint, "Druck mit vorherigem Aufruf des Drucker-Auswahlmenüs")

        ' Fokus bereits auf Textbox-Position
        tbText.Focus()

    End Sub

#End Region

#Region "Druckroutinen"

    ''' <summary>
    ''' Renders the whole printout on one page; every y position is an offset from the top margin,
    ''' so changing margins in page setup moves the whole block.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim myImage As Drawing.Bitmap

        ' Linker Rand
        Dim printPosx As Single = e.MarginBounds.Left
        ' Top
        Dim printPosy As Single = e.MarginBounds.Top
        ' Top + Text
        Dim textPosy As Single = e.MarginBounds.Top + 120
        ' Bild
        Dim graphicPosy As Single = e.MarginBounds.Top + 200
        ' Versatz von Variante 2 und 3 nach unten
        Dim fVariantOffset As Single = 80

        ' Each value is a distance from the previous tab stop, not an absolute position. The stops
        ' therefore spread further apart, and the four leading tabs of sTab5 push the value column
        ' well to the right.
        Dim aTabPos As Single() = {54, 57, 60, 63, 66, 69, 72}
        Dim sPrintText As String       ' Text (als Kopie)

        Dim lPos As Integer            ' Loop
        Dim lPos2 As Integer           ' Loop
        Dim iMax As Integer              ' Maximaler Wert des Index im Array
        '---------
        Dim sNextVariant As String       ' Einlese-Variable nächste Konsolenvariante
        Dim sPrice As String         ' Einlese-Variable nächster Preis
        Dim aVariants() As String = Nothing        ' Variablenarray

        Dim sVar1, sVar2, sVar3 As String ' Inhalte für Variante1/Variante2/Variante3
        sVar1 = ""
        sVar2 = ""
        sVar3 = ""


        Const sTab As String = Chr(9)

        Dim oStrFormat As New StringFormat()

        Dim aInfoWords As String()
        aInfoWords = Nothing

        Dim sAllValues As String
        Dim sTab5 As String = sTab & sTab & sTab & sTab

        ' Standardschriftart
        Dim fRegularFont As New Font("Courier New", 11)
        Dim fBoldFont As New Font("Courier New", 11, FontStyle.Bold)
        Dim fKoordFont As New Font("Courier New", 13, FontStyle.Bold)
        Dim fPriceFont As New Font("Courier New", 13, FontStyle.Regular)

        ' Logo
        myImage = New System.Drawing.Bitmap(C_RAU_LOGO_FILE)


        ' With a first offset of 51, the stops fall at 105, 162, 222, 285, 351, 420 and 492 units
        ' from the line start; the four tabs of sTab5 therefore indent the value column to 285.
        oStrFormat.SetTabStops(51, aTabPos)
        Dim sOutput As String

        ' When the label is hidden, sOutput is empty but the vbCrLf after it in the block below
        ' still adds a blank line.
        If frmParent.lblIsolation2.Visible = True Then
            sOutput = "Distanzpl.Dicke:" & sTab & frmParent.lblIsolation2.Text
        Else
            sOutput = ""
        End If

        Dim first As String
        Dim second As String

        ' Texts over 50 characters are cut after character 42, and the rest goes on a second line
        ' indented by two tabs; a 60-character text gives 42 plus 18 trimmed characters, while 43
        ' to 50 characters stay on one line.
        If frmParent.lblMountType.Text.Length > 50 Then
            first = frmParent.lblMountType.Text.Substring(0, 42) & vbCrLf
            second = sTab & sTab & frmParent.lblMountType.Text.Substring(42).Trim
        Else
            first = frmParent.lblMountType.Text.Trim
            second = ""
        End If

        ' Header with company line, the version from the parent's parent and the current date and
        ' time in the local format.
        e.Graphics.DrawString(("BRARELIA Sonnenschutztechnik GmbH " & vbCrLf & "Konsolenberechnungsprogramm V" & frmParent.frmParent.sCurrVersion & vbCrLf & DateTime.Now.ToString), fRegularFont, Brushes.Black, printPosx, printPosy, oStrFormat)
        ' The logo's x position is a fixed 520 and does not follow the left margin.
        e.Graphics.DrawImage(myImage, New Point(520, CInt(printPosy)))

        '----
        sPrintText = tbText.Text

        ' With no info text, the data block moves up from 200 to 120 below the top margin, into
        ' the space the text would have used.
        If tbText.Text.Trim = "" Then
            graphicPosy = textPosy
        Else

            ' Wenn Zeilenzahl = 3, dann nicht aufsplitten (umformatieren), ansonsten ja
            Select Case tbText.Lines.Length
                ' Exactly three lines are printed as typed; any other line count is reflowed into
                ' at most three lines below.
                Case 3
                    ' Kopie des Wertes und Aufteilen (Zeilentransport)

                Case Else
                    ' Splits on single spaces only, so line breaks typed in the box stay inside
                    ' the words they join.
                    aInfoWords = tbText.Text.TrimEnd.Split(Chr(32))
                    iMax = aInfoWords.Length - 1
                    '----- nur 2 Zeilen zulassen von max 60 Zeichen und Rest versuchen unterzuordnen
                    lPos2 = 1
                    sPrintText = ""
                    For lPos = 0 To iMax
                        Select Case lPos2
                            Case 1
                                If sPrintText.Length + aInfoWords(lPos).Length > 60 Then
                                    sPrintText = sPrintText & vbCrLf & aInfoWords(lPos) & Chr(32)
                                    lPos2 = 2
                                Else
                                    sPrintText = sPrintText & aInfoWords(lPos) & Chr(32)
                                End If

                            Case 2
                                If sPrintText.Length + aInfoWords(lPos).Length > (120) Then
                                    sPrintText = sPrintText & vbCrLf & aInfoWords(lPos) & Chr(32)
                                    lPos2 = 3
                                Else
                                    sPrintText = sPrintText & aInfoWords(lPos) & Chr(32)
                                End If

                            Case 3
                                sPrintText = sPrintText & aInfoWords(lPos) & Chr(32)
                        End Select
                    Next
            End Select

            '----- Zeile 1 (Info)
            e.Graphics.DrawString(sPrintText & vbCrLf, fBoldFont, Brushes.Black, printPosx, textPosy, oStrFormat)
        End If

        '------ Zeile 2 (Markisentyp)
        e.Graphics.DrawString(("Markisentype:" & sTab & _
        frmParent.lblMarType.Text & _
        vbCrLf & "Maße:" & sTab & sTab & _
         frmParent.lblWidthHeight.Text & vbCrLf & "Befestigungsart:" & sTab & _
        first & second & vbCrLf & "Untergrund:" & sTab & sTab & _
        frmParent.lblAttachmentGround.Text & vbCrLf & sOutput & vbCrLf), _
            fRegularFont, Brushes.Black, printPosx, graphicPosy, oStrFormat)

        ' Bild einfügen
        If frmParent.PicKonsole1.Image IsNot Nothing Then
            ' The console picture sits at a fixed x of 300, 140 units below the start of the data
            ' block.
            e.Graphics.DrawImage(frmParent.PicKonsole1.Image, New Point(300, CInt(graphicPosy) + 140))
        End If

        '---------------------
        ' Konsolenbezeichnung nach Schema Ausgabe
        ' "Schnellkoordinate"
        e.Graphics.DrawString(frmParent.lblKonsoleOut.Text, fKoordFont, Brushes.Black, printPosx, graphicPosy + 150, oStrFormat)

        '------ Markisenwerte
        ' Leerraum
        sAllValues = sTab5 & _
        "Windklasse:" & sTab & frmParent.cmbWK.Text.PadLeft(5) & vbCrLf & _
                sTab5 & "Anzahl Arme: " & sTab & frmParent.cmbArms.Text.PadLeft(5) & vbCrLf & vbCrLf & _
                sTab5 & "Montageplatte" & vbCrLf & _
                sTab5 & "zwingend" & vbCrLf & _
                sTab5 & "erforderlich: " & sTab & frmParent.cmbMontPlate.Text.PadLeft(5) & vbCrLf & vbCrLf & _
                     sTab5 & "Abstand TM: " & sTab & _
                     frmParent.tbDst_TM.Text.PadLeft(5) & " mm" & vbCrLf & _
                     sTab5 & "Abstand UB: " & sTab & _
                     frmParent.tbDst_UB.Text.PadLeft(5) & " mm" & vbCrLf & _
                     sTab5 & "Abstand AB: " & sTab & _
                    frmParent.tbDst_AB.Text.PadLeft(5) & " mm" & vbCrLf & _
                    sTab5 & ("Abstand OB: " & sTab & _
                    frmParent.tbDst_OB.Text.PadLeft(5) & " mm") & vbCrLf & _
                     sTab5 & ("Gewicht GT: " & sTab & _
                    frmParent.tbWeightCloth.Text.Trim.PadLeft(5) & " N/qm") & vbCrLf & _
                    sTab5 & ("Staudruck q: " & sTab & _
                        frmParent.tbPressure.Text.PadLeft(5) & " N/qm") & vbCrLf & vbCrLf & _
                    sTab5 & ("Drehmoment" & vbCrLf & sTab5 & "Markise MGes: " & sTab & _
                             frmParent.lblNmMar.Text.PadLeft(5) & " Nm") & vbCrLf & vbCrLf & _
                    sTab5 & "Anzahl armnahe" & vbCrLf & sTab5 & "Konsolen pro" & vbCrLf & sTab5 & "Gelenkarm: " & sTab & _
                    frmParent.tbKonArm.Text.PadLeft(5) & vbCrLf & vbCrLf & _
                    sTab5 & "Anzahl obere" & vbCrLf & sTab5 & "Bef.mittel" & vbCrLf & sTab5 & "pro Konsole: " & sTab & frmParent.tbBefKon.Text.PadLeft(5) & vbCrLf & vbCrLf & _
                    sTab5 & "Auszugskraft pro" & vbCrLf & sTab5 & "oberem " & vbCrLf & sTab5 & "Bef.mittel" & sTab & frmParent.lblAuszug.Text.PadLeft(5) & " kN" & vbCrLf
        ' The value column starts 200 units right of the margin, so with the 285-unit indent of
        ' sTab5 the labels land far right of the console designation.
        e.Graphics.DrawString(sAllValues, fRegularFont, Brushes.Black, printPosx + 200, graphicPosy + 150, oStrFormat)


        ' KONSOLEN
        '-----------------------------------------------------------

        ' Varianten in Variablen
        If frmParent.aKonVariants.Length > 1 Then
            iMax = frmParent.aKonVariants.GetLength(0) - 1
            For lPos2 = 1 To iMax
                sNextVariant = frmParent.aKonVariants(lPos2).Trim
                ' Returns "??????" when the variant has no parenthesised price.
                sPrice = GetPrice(sNextVariant)
                aVariants = sNextVariant.Split("+"c)

                Select Case lPos2
                    Case 1
                        ' The first two characters are read as count and type; "2A + 1B (123,45)"
                        ' gives "Konsole Typ A", "2 Stück +" and, from the trimmed part after "+",
                        ' "Konsole Typ B", "1 Stück"; a string shorter than two characters would
                        ' raise an exception here.
                        sVar1 = "Konsole Typ " & sNextVariant.Substring(1, 1) & vbCrLf & sNextVariant.Substring(0, 1) & " Stück" & vbCrLf
                        If aVariants.GetLength(0) > 1 Then sVar1 = "Konsole Typ " & sNextVariant.Substring(1, 1) & vbCrLf & sNextVariant.Substring(0, 1) & " Stück +" & vbCrLf & "Konsole Typ " & aVariants(1).Trim.Substring(1, 1) & vbCrLf & aVariants(1).Trim.Substring(0, 1) & " Stück" & vbCrLf

                    Case 2
                        sVar2 = "Konsole Typ " & sNextVariant.Substring(1, 1) & vbCrLf & sNextVariant.Substring(0, 1) & " Stück" & vbCrLf
                        If aVariants.GetLength(0) > 1 Then sVar2 = "Konsole Typ " & sNextVariant.Substring(1, 1) & vbCrLf & sNextVariant.Substring(0, 1) & " Stück +" & vbCrLf & "Konsole Typ " & aVariants(1).Trim.Substring(1, 1) & vbCrLf & aVariants(1).Trim.Substring(0, 1) & " Stück" & vbCrLf

                    Case 3
                        sVar3 = "Konsole Typ " & sNextVariant.Substring(1, 1) & vbCrLf & sNextVariant.Substring(0, 1) & " Stück" & vbCrLf & "Brutto " & sPrice
                        If aVariants.GetLength(0) > 1 Then sVar3 = "Konsole Typ " & sNextVariant.Substring(1, 1) & vbCrLf & sNextVariant.Substring(0, 1) & " Stück +" & vbCrLf & "Konsole Typ " & aVariants(1).Trim.Substring(1, 1) & vbCrLf & aVariants(1).Trim.Substring(0, 1) & " Stück" & vbCrLf

                End Select
            Next

            ' Variante 1
            e.Graphics.DrawString("Variante 1:" & vbCrLf & sVar1 & vbCrLf, fPriceFont, Brushes.Black, printPosx, graphicPosy + 250, oStrFormat)

            ' Variante 2
            If sVar2.Trim <> "" Then
                ' Formatierungserweiterung falls langer Text und + enthalten
                fVariantOffset = 0
                ' A variant 1 with a "+" part has four lines instead of two, so variant 2 moves
                ' down 80 to avoid overlapping it.
                If sVar1.IndexOf("+"c) >= 0 Then fVariantOffset = 80
                e.Graphics.DrawString("Variante 2:" & vbCrLf & sVar2 & vbCrLf, fPriceFont, Brushes.Black, printPosx, graphicPosy + 350 + fVariantOffset, oStrFormat)
            End If

            ' Variante 3
            If sVar3.Trim <> "" Then
                ' Formatierungserweiterung falls langer Text und + enthalten
                fVariantOffset = 0
                ' Variant 3 moves down 80 for each of variants 1 and 2 that has a "+".
                If sVar1.IndexOf("+"c) >= 0 Then fVariantOffset = 80
                If sVar2.IndexOf("+"c) >= 0 Then fVariantOffset += 80
                ' With "+" in both variant 1 and variant 2, variant 3 is drawn at 450 + 160 = 610
                ' units below the start of the data block.
                e.Graphics.DrawString("Variante 3:" & vbCrLf & sVar3 & vbCrLf, fPriceFont, Brushes.Black, printPosx, graphicPosy + 450 + fVariantOffset, oStrFormat)
            End If
        End If


        ' Logo, fonts and format are made anew for each page and released after it.
        myImage.Dispose()
        fRegularFont.Dispose()
        fBoldFont.Dispose()
        fKoordFont.Dispose()
        fPriceFont.Dispose()
        oStrFormat.Dispose()

        ' Only ever one page; nothing is carried over when the content is longer than the page.
        e.HasMorePages = False


    End Sub
#End Region

#Region "Eigentliche Aufrufe"

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        ' Seitenansicht
        PrintPreviewDialog1.WindowState = System.Windows.Forms.FormWindowState.Maximized

        ' The stored settings are assigned before showing the preview, so the preview uses the
        ' same layout as a real print.
        PrintDocument1.DefaultPageSettings = sPageSettings
        ' The preview sets its own print controller; the one before it is set back so that Drucken prints.
        Dim oPrintController As System.Drawing.Printing.PrintController = PrintDocument1.PrintController
        PrintPreviewDialog1.ShowDialog()
        PrintDocument1.PrintController = oPrintController
        ' Setting DialogResult to None keeps a modally shown form open after the click.
        Me.DialogResult = Windows.Forms.DialogResult.None

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Prints only when the printer dialog is confirmed with OK, and applies the stored page
        ' settings first.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.DefaultPageSettings = sPageSettings
            PrintDocument1.Print()
        End If
        Me.DialogResult = Windows.Forms.DialogResult.None
    End Sub

    Private Sub btnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        ' Seite einrichten
        PageSetupDialog1.PageSettings = sPageSettings

        ' Bei OK übernehmen (sonst keine Aktion)
        If PageSetupDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' auf Parent übertragen
            sPageSettings = PageSetupDialog1.PageSettings
            ' Written back to the parent's parent, so the print form reads the changed layout
            ' again the next time it is opened.
            frmParent.frmParent.sSavePageSettings = sPageSettings
        End If
    End Sub

    ' Preis heraus fischen (zwischen den Klammern ( ))
    Private Function GetPrice(ByVal sInString As String) As String
        Dim sResult As String = "??????"
        Dim lStartPrice As Integer = 0
        Dim ilen As Integer = 0

        ' For "2A (123,45)" the "(" is at index 3, so the start is 4; ")" is at 10, so the length
        ' is 6 and the result is "123,45". Without "(" the start is 0, and ")" missing, empty
        ' brackets or ")" before "(" give a length of 0 or less; in all these cases the default is
        ' kept.
        lStartPrice = sInString.IndexOf("(") + 1
        ilen = sInString.IndexOf(")") - lStartPrice

        If lStartPrice > 0 And ilen > 0 Then
            sResult = sInString.Substring(lStartPrice, ilen)
        End If

        GetPrice = sResult
    End Function
#End Region

End Class
