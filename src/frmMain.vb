' Main input form for a console calculation: it fills its lists from the type table of a
' clsBerechnungen instance, lets the user pick type, projection height, width, mounting and base,
' and opens the result form frmOut1. The constructor runs InitActForm right after
' InitializeComponent, so the table, version and disclaimer are handled before the form appears.
' Every input change goes through Validateall, which enables the compute button only when all
' selections are made. btnCompute_Click then looks up the matching table row, stores its index and
' width limits in public fields, and passes this form to frmOut1.
Imports Berechnung

Public Class frmMain

    Friend Const C_MARTYPESTART = 0         ' Bezeichnung
    Friend Const C_MARTYPELEN = 22
    Friend Const C_HEIGHTSTART = 23
    Friend Const C_HEIGHTLEN = 6
    Friend Const C_MINWIDTHSTART = 29      ' Min Breite
    Friend Const C_MINWIDTHLEN = 6
    Friend Const C_MAXWIDTHSTART = 35      ' Max Breite
    Friend Const C_MAXWIDTHLEN = 6
    ''' <summary>
    ''' Compared with cmbMountType.SelectedIndex, so index 2 is the third mounting entry, the wall
    ''' mount on a non-pressure-resistant base with spacer plate, which alone needs a plate
    ''' thickness.
    ''' </summary>
    Friend Const C_NICHTDRUCKFEST = 2      ' Typ 
    Const C_MARTYPESARR_START = 1
    Friend Const C_DRAWING_MISSING = "DRAWING_MISSING.JPG"

    Public Structure struct_Markise
        Public Markisennr As Integer
        Public Bezeichnung As String
        Public Amin As Integer             ' Ausfallminimum
        Public Bmin As Integer             ' Breite minimal
        Public Bmax As Integer             ' Breite maximal
    End Structure

    Public Markisenparameter As clsBerechnungen.struct_Markisenparameter

    ''' <summary>
    ''' Highest row index read from AnzMarSaetze; every table loop runs from C_MARTYPESARR_START (1)
    ''' up to and including this value.
    ''' </summary>
    Public iArrLen As Integer = 0
    ''' <summary>
    ''' Width limits and row index of the last successful lookup in btnCompute_Click; they keep
    ''' their previous values when no row matches.
    ''' </summary>
    Public iActMaxWidth As Integer = 0
    Public iActMinWidth As Integer = 0
    Public gvBerechnungen As clsBerechnungen
    Public iSelectedMarNr As Integer = 0
    Public sCurrVersion As String
    Public sSavePageSettings As New System.Drawing.Printing.PageSettings
    Public sSaveInfoText As String = ""

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitActForm()

    End Sub

    Private Sub btnEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()

    End Sub

    Private Sub btnCompute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompute.Click

        Dim frmOut1 As frmOut1
        Dim i       As Integer
        ' The table row is found by name plus height together, because one type name has several
        ' rows that differ in Amin.
        Dim sMarTypeDef As String = cmbMarType.Text
        Dim sHeightStr  As String = cmbHeight.Text.TrimEnd
        Dim iHeight     As Integer = cmbHeight.Text

        ' Takes the first row whose name and Amin both match; for example, type "X" with height
        ' 2500 selects the row with Bmin 1500 and Bmax 6000, so a width of 4000 passes and 7000
        ' triggers the message.
        For i = C_MARTYPESARR_START To iArrLen

            If gvBerechnungen.Markisenarten(i).Bezeichnung = sMarTypeDef Then
                If gvBerechnungen.Markisenarten(i).Amin = iHeight Then
                    iSelectedMarNr = i
                    iActMinWidth = gvBerechnungen.Markisenarten(i).Bmin
                    iActMaxWidth = gvBerechnungen.Markisenarten(i).Bmax
                    Exit For
                End If
            End If

        Next i

        ' Mögliche Rabattprozente abfragen !!!
        gvBerechnungen.Rabatt = tbRabatt.Text

        ' Breite kontrollieren:
        If (CInt(tbWidth.Text) < iActMinWidth) Or (CInt(tbWidth.Text) > iActMaxWidth) Then
            MsgBox("Die Breite muss zwischen " & iActMinWidth.ToString() & " und " & iActMaxWidth.ToString() & " mm liegen !", , "Ungültige Breite für " & sMarTypeDef.TrimEnd & " mit Ausfall " & sHeightStr & " mm")
        Else
            ' Disabled during the modal result dialog and enabled again after it; Dispose runs
            ' whether or not the dialog was shown.
            btnCompute.Enabled = False
            ' The result form receives this form and can read its public fields such as
            ' iSelectedMarNr.
            frmOut1 = New frmOut1(Me)
            ' frmOut1.lblMarType.Text <> "ERROR..." on computing-Error
            If frmOut1.lblMarType.Text.Length > 1 Then
                frmOut1.ShowDialog(Me)
            End If
            frmOut1.Dispose()
            btnCompute.Enabled = True
        End If

    End Sub


    Private Sub btnVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVersion.Click

        gvBerechnungen.show_Version()

    End Sub

    ''' <summary>
    ''' Creates the calculation object, reads the version, shows the disclaimer modally unless
    ''' Intern is set, and fills the combo boxes and tooltips.
    ''' </summary>
    Protected Sub InitActForm()

        Dim i As Integer
        Dim sMarName As String
        Dim sOldMarName As String = ""
        Dim sVersion As clsBerechnungen.struct_Version

        gvBerechnungen = New clsBerechnungen()

        ' The returned structure gives both the version text for the title and the country code
        ' that filters the type list.
        sVersion = gvBerechnungen.has_new_Version(True)
        If gvBerechnungen.Intern = False Then
            Dim frmDisc As frmDisclaimer
            frmDisc = New frmDisclaimer()
            frmDisc.ShowDialog()
            frmDisc.Dispose()

        End If
        sCurrVersion = sVersion.Programmversion
        Me.Text = "Konsolenberechnungsprogramm - V" _
            & sVersion.Programmversion _
            & "                    BRARELIA Sonnenschutztechnik GmbH"

        iArrLen = gvBerechnungen.AnzMarSaetze

        ' PageSettings margins are in hundredths of an inch, so both values are half an inch.
        sSavePageSettings.Margins.Top = 50
        sSavePageSettings.Margins.Left = 50

        cmbMarType.Items.Clear()
        ' Names are added only when they differ from the previous row, so only adjacent duplicates
        ' collapse: rows A, A, B, A give A, B, A. With country code DE, names containing "B3000"
        ' are left out.
        If sVersion.Ländercode = "DE" Then
            For i = C_MARTYPESARR_START To iArrLen
                sMarName = gvBerechnungen.Markisenarten(i).Bezeichnung
                If sOldMarName <> sMarName Then
                    If sMarName.IndexOf("B3000") = -1 Then
                        cmbMarType.Items.Add(sMarName)
                    End If
                    sOldMarName = sMarName
                End If
            Next i
        Else
            For i = C_MARTYPESARR_START To iArrLen
                sMarName = gvBerechnungen.Markisenarten(i).Bezeichnung
                If sOldMarName <> sMarName Then
                    cmbMarType.Items.Add(sMarName)
                    sOldMarName = sMarName
                End If
            Next i
        End If
        ' The order of these entries is the SelectedIndex the rest of the form works with; the
        ' same holds for the mounting list below.
        cmbAttachmGround.Items.AddRange(New Object() {"1 (I)  : Beton (C20/25) (B25), Metall", _
                "2 (II) : Mauerziegel >= Mz12, Kalkstein-Vollstein >= Ks12", _
                "3 (III): Hochlochziegel >= Ksl 12", "4 (IV) : Kalkstein-Lochstein >= Kdl12", _
                "5 (V)  : Hochblockstein-Leichtbeton >= Hbl2", "6 (VI) : Hochblockstein-Leichtbeton >= Hbl4", _
                "7 (VII): Porenbeton >= Pb2", "8      : Beton (C20/25) - Thermax 16/M12"})

        cmbMountType.Items.AddRange(New Object() {"Wandmontage auf druckfestem Untergrund", _
                "Wandmontage - nicht druckfester Untergrund (Isolierputz etc.) mit Stehbolzen", _
                "Wandmontage - nicht druckfester Untergrund (Isolierputz etc.) mit Distanzplatte", _
                "Deckenmontage"})

        tbIsolation.Text = "0"

        ToolTipKonsolen.SetToolTip(cmbMarType, "Hier können Sie unter den verschiedenen BRARELIA Markisen wählen")
        ToolTipKonsolen.SetToolTip(cmbMountType, "Hier können Sie die 4 verschiedenen" & vbCrLf _
                & "Befestigungsarten auswählen - bei nicht druckfestem" & vbCrLf _
                & "Untergrund mit Distanzplatte muss noch eine weitere " & vbCrLf _
                & "Frage nach der Distanzplattendicke angegeben werden")
        ToolTipKonsolen.SetToolTip(cmbAttachmGround, "In dieser Auswahlbox kann der richtige Befestigungsuntergrund selektiert werden")
        ToolTipKonsolen.SetToolTip(tbWidth, "Breite der Markise wird hier eingegeben")
        ToolTipKonsolen.SetToolTip(cmbHeight, "Höhe der Markise wird hier eingegeben")
        ToolTipKonsolen.SetToolTip(tbIsolation, "Distanzplattendicke der Distanzkonsole eingeben")
        ToolTipKonsolen.SetToolTip(btnCompute, "Hier kann nach dem Eingeben aller notwendigen Informationen die Berechnung" _
                                                & " gestartet werden")
        ToolTipKonsolen.SetToolTip(btnEnd, "Hier beenden Sie das " _
                                                & "BRARELIA Konsolenberechnungs-Programm")
        ToolTipKonsolen.SetToolTip(btnVersion, "Anzeige Programmversion - für technischen Support")

        ' Only special users see the table button and the discount field.
        If gvBerechnungen.Spezial_User Then
            'Tabellen für Medienzentrum erzeugen
            Tabellen_erzeugen.Visible = True
            lblRabatt.Visible = True
            tbRabatt.Visible = True
        End If


        btnDebug1.Visible = True

    End Sub

    ''' <summary>
    ''' Rebuilds the height list from every row that has the chosen type name, one entry per row's
    ''' Amin.
    ''' </summary>
    Private Sub FillCmbHeight()
        ' reload the Height - typ-dependent
        Dim sSavHeight   As String = cmbHeight.Text
        Dim sMarName     As String = cmbMarType.Text
        Dim iIndexOf     As Integer
        Dim i            As Integer

        cmbHeight.Items.Clear()

        For i = C_MARTYPESARR_START To iArrLen

            If gvBerechnungen.Markisenarten(i).Bezeichnung = sMarName Then
                cmbHeight.Items.Add(gvBerechnungen.Markisenarten(i).Amin.ToString())
            End If

        Next

        ' Highlight saved old value
        iIndexOf = cmbHeight.Items.IndexOf(sSavHeight)
        If iIndexOf >= 0 Then
            cmbHeight.SelectedIndex = iIndexOf
        End If
    End Sub

    ''' <summary>
    ''' Shared handler for width, height, base, mounting and thickness changes; it updates the
    ''' thickness field's visibility before it validates.
    ''' </summary>
    Protected Sub HandleTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbWidth.TextChanged, cmbHeight.SelectedIndexChanged, cmbAttachmGround.SelectedIndexChanged, cmbMountType.SelectedIndexChanged, tbIsolation.TextChanged

        Dim cControl As Control

        cControl = CType(sender, Control)
        Dim ctlNam As String = cControl.Name.ToUpper()

        If cmbMountType.SelectedIndex = C_NICHTDRUCKFEST Then
            tbIsolation.Visible = True
            lblIsolation.Visible = True
            lblIso_mm.Visible = True
        Else
            ' Hiding the thickness field resets it to "0", so a value from an earlier spacer-plate
            ' choice does not stay behind.
            tbIsolation.Text = "0"
            tbIsolation.Visible = False
            lblIsolation.Visible = False
            lblIso_mm.Visible = False
        End If

        ' Focus moves to the thickness field only when the mounting combo raised the event, so
        ' typing in other fields is not interrupted.
        If ctlNam = "CMBMOUNTTYPE" Then
            If cmbMountType.SelectedIndex = C_NICHTDRUCKFEST Then
                tbIsolation.Focus()
            End If
        End If

        Validateall()

    End Sub

    ''' <summary>
    ''' Recomputes the compute button's state from scratch on each call; it starts disabled and is
    ''' enabled only when all conditions hold.
    ''' </summary>
    Private Sub Validateall()

        btnCompute.Enabled = False

        If tbWidth.Text.Length > 0 And cmbHeight.SelectedIndex >= 0 And cmbMarType.SelectedIndex >= 0 _
                         And cmbAttachmGround.SelectedIndex >= 0 And cmbMountType.SelectedIndex >= 0 Then
            ' A visible thickness field must hold a number above zero, so "0" or an empty field
            ' keeps the button disabled.
            If tbIsolation.Visible Then
                If tbIsolation.Text.Length > 0 Then
                    If CInt(tbIsolation.Text) > 0 Then
                        btnCompute.Enabled = True
                    End If
                End If
            Else
                btnCompute.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The heights depend on the type, so the list is rebuilt before the inputs are checked again.
    ''' </summary>
    Private Sub cmbMarType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMarType.SelectedIndexChanged

        FillCmbHeight()
        Validateall()

    End Sub

    ''' <summary>
    ''' Rejects every key press except digits and backspace by marking it as handled.
    ''' </summary>
    Private Sub tbWidth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbWidth.KeyPress
        ' ONLY DIGITS ALLOWED IN TEXTBOX
        If Char.IsDigit(e.KeyChar) OrElse e.KeyChar = ControlChars.Back Then
        Else
            e.Handled = True
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Same digit-and-backspace rule for the plate thickness.
    ''' </summary>
    Private Sub tbIsolation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbIsolation.KeyPress
        ' ONLY DIGITS ALLOWED IN TEXTBOX
        If Char.IsDigit(e.KeyChar) OrElse e.KeyChar = ControlChars.Back Then
        Else
            e.Handled = True
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Fills the form with the first type, first height, width 4000, first mounting and first base,
    ''' then validates.
    ''' </summary>
    Private Sub btnDebug1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDebug1.Click

        cmbMarType.SelectedIndex = 0
        cmbHeight.SelectedIndex = 0
        tbWidth.Text = "4000"
        cmbMountType.SelectedIndex = 0
        cmbAttachmGround.SelectedIndex = 0

        Validateall()

    End Sub

    ''' <summary>
    ''' Opens the table dialog modally and disposes it afterwards.
    ''' </summary>
    Private Sub Tabellen_erzeugen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabellen_erzeugen.Click
        Dim Tabellen As New Tabellen
        Tabellen.ShowDialog()
        Tabellen.Dispose()
        ' Resets the main form's DialogResult to None after the dialog closes.
        Me.DialogResult = Windows.Forms.DialogResult.None
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
