Imports System.Configuration
Imports Konsolenberechnung

Namespace Global.Berechnung

    ''' <summary>
    ''' Reads the awning records (DATA/MARKISEN.DAT), the bracket types (DATA/KONSOLEN.DAT) and the
    ''' settings of App.config, and computes the brackets an awning needs. Paths are relative to
    ''' the working directory, like the forms' GRAPHICS paths.
    ''' </summary>
    Public Class clsBerechnungen

        Const C_PROGRAMMVERSION = "1.01"
        Const C_MARKISEN_FILE = "DATA/MARKISEN.DAT"
        Const C_KONSOLEN_FILE = "DATA/KONSOLEN.DAT"

        Const C_GEWICHT = 50            ' Gewicht GT [N/qm]
        Const C_BEFKON = 2              ' obere Befestigungsmittel pro Konsole ohne Montageplatte
        Const C_BEFKON_PLATTE = 4       ' ... mit Montageplatte

        ' Staudruck q [N/qm] für Windklasse 1 bis 3
        Private ReadOnly aStaudruck() As Integer = {0, 40, 70, 110}
        ' Zulässige Auszugskraft pro oberem Befestigungsmittel [kN] für Untergrund 1 bis 8
        Private ReadOnly aAuszugZul() As Double = {0, 5.0, 1.5, 0.8, 1.0, 0.4, 0.6, 0.3, 3.0}

        Public Structure struct_Version
            Public Programmversion As String
            Public Datenversion As String
            Public Ländercode As String
        End Structure

        Public Structure struct_Markisenparameter
            ' Eingaben
            Public Markisennr As Integer        ' Index in Markisenarten
            Public Breite As Integer            ' [mm]
            Public Befestigungsart As Integer   ' Index in frmMain.cmbMountType (0-3)
            Public Untergrund As Integer        ' 1-8
            Public Distanzplatte As Integer     ' Dicke [mm], nur bei Befestigungsart 2
            Public Windklasse As Integer        ' 1-3
            Public Armanzahl As Integer         ' 0: Standard nach der Breite
            ' Ergebnisse
            Public Varianten() As String        ' (0) Standard, (1..3) passende Varianten mit Preis
            Public Ergebnis As String           ' Varianten(1) ohne Preis, z.B. "2B"
            Public KonsolenProArm As Integer
            Public BefKon As Integer            ' obere Befestigungsmittel pro Konsole
            Public Montageplatte As Boolean
            Public Auszugskraft As Double       ' [kN] pro oberem Befestigungsmittel
            Public TM As Integer                ' [mm]
            Public UB As Integer
            Public OB As Integer
            Public AB As Integer
            Public Staudruck As Integer         ' q [N/qm]
            Public Gewicht As Integer           ' GT [N/qm]
            Public MGes As Double               ' [Nm]
        End Structure

        Private Structure struct_Konsole
            Public Typ As String
            Public Befestigungsart As Integer
            Public Mmax As Double               ' [Nm]
            Public OB As Integer                ' [mm]
            Public UB As Integer
            Public TM As Integer
            Public Preis As Double              ' [EUR]
        End Structure

        ' Eine Konsolenvariante je Gelenkarm
        Private Class clsVariante
            Public Text As String
            Public Preis As Double
            Public Typ As Integer               ' erster Konsolentyp (Index in aKonsolen)
            Public KonsolenProArm As Integer
            Public BefKon As Integer
            Public Auszugskraft As Double
        End Class

        Public Markisenarten() As frmMain.struct_Markise
        Public AnzMarSaetze As Integer
        Public Intern As Boolean
        Public Spezial_User As Boolean
        Public Rabatt As Double                 ' Prozent

        Private aKonsolen As New List(Of struct_Konsole)
        Private sDatenversion As String
        Private sLand As String

        Public Sub New()
            Dim aZeilen() As String
            Dim aFelder() As String
            Dim i As Integer

            sLand = ConfigurationManager.AppSettings("Land")
            Intern = CBool(ConfigurationManager.AppSettings("Intern"))
            Spezial_User = CBool(ConfigurationManager.AppSettings("Spezial_User"))

            ' Zeile 0: Datenversion, danach ein Markisensatz pro Zeile
            aZeilen = IO.File.ReadAllLines(C_MARKISEN_FILE)
            sDatenversion = aZeilen(0).Trim
            ReDim Markisenarten(aZeilen.Length - 1)
            For i = 1 To aZeilen.Length - 1
                If aZeilen(i).Trim <> "" Then
                    AnzMarSaetze = AnzMarSaetze + 1
                    With Markisenarten(AnzMarSaetze)
                        .Markisennr = AnzMarSaetze
                        .Bezeichnung = aZeilen(i).Substring(frmMain.C_MARTYPESTART, frmMain.C_MARTYPELEN)
                        .Amin = CInt(aZeilen(i).Substring(frmMain.C_HEIGHTSTART, frmMain.C_HEIGHTLEN))
                        .Bmin = CInt(aZeilen(i).Substring(frmMain.C_MINWIDTHSTART, frmMain.C_MINWIDTHLEN))
                        .Bmax = CInt(aZeilen(i).Substring(frmMain.C_MAXWIDTHSTART, frmMain.C_MAXWIDTHLEN))
                    End With
                End If
            Next i

            ' Typ Befestigungsart Mmax OB UB TM Preis
            For Each sZeile As String In IO.File.ReadAllLines(C_KONSOLEN_FILE)
                aFelder = sZeile.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                If aFelder.Length = 7 Then
                    aKonsolen.Add(New struct_Konsole With {.Typ = aFelder(0), .Befestigungsart = CInt(Val(aFelder(1))), _
                        .Mmax = Val(aFelder(2)), .OB = CInt(Val(aFelder(3))), .UB = CInt(Val(aFelder(4))), _
                        .TM = CInt(Val(aFelder(5))), .Preis = Val(aFelder(6))})
                End If
            Next
        End Sub

        ''' <summary>
        ''' Returns the versions and the country code. With bMeldung, a data version newer than the
        ''' program's is reported in a message box.
        ''' </summary>
        Public Function has_new_Version(ByVal bMeldung As Boolean) As struct_Version
            Dim sVersion As struct_Version

            sVersion.Programmversion = C_PROGRAMMVERSION
            sVersion.Datenversion = sDatenversion
            sVersion.Ländercode = sLand

            If bMeldung And Val(sVersion.Datenversion) > Val(sVersion.Programmversion) Then
                MsgBox("Die Daten (Version " & sVersion.Datenversion & ") benötigen eine neuere Programmversion als V" _
                    & sVersion.Programmversion & " !", MsgBoxStyle.Exclamation, "Neuere Programmversion erforderlich")
            End If
            Return sVersion
        End Function

        ' Versionsanzeige für den technischen Support
        Public Function show_Version() As struct_Version
            Dim sVersion As struct_Version = has_new_Version(False)

            MsgBox("Programmversion: " & sVersion.Programmversion & vbCrLf _
                & "Datenversion: " & sVersion.Datenversion & vbCrLf _
                & "Ländercode: " & sVersion.Ländercode & vbCrLf _
                & "Markisen-Datensätze: " & AnzMarSaetze, MsgBoxStyle.Information, "Versionsinfo")
            Return sVersion
        End Function

        ''' <summary>
        ''' Fills the results of p. Returns False, and leaves the results as they were, when no
        ''' bracket option of the mount type fits the ground.
        ''' </summary>
        Public Function compute_Konsolen(ByRef p As struct_Markisenparameter) As Boolean
            Dim dA As Double = Markisenarten(p.Markisennr).Amin / 1000      ' Ausfall [m]
            Dim dB As Double = p.Breite / 1000                              ' Breite [m]
            Dim dV As Double                                                ' [N]
            Dim aTypen As New List(Of Integer)
            Dim aPassend As New List(Of clsVariante)
            Dim oVariante As clsVariante
            Dim i, j As Integer

            If p.Armanzahl = 0 Then
                p.Armanzahl = If(p.Breite <= 6000, 2, If(p.Breite <= 12000, 3, 4))
            End If
            p.Staudruck = aStaudruck(p.Windklasse)
            p.Gewicht = C_GEWICHT
            p.AB = If(p.Befestigungsart = frmMain.C_NICHTDRUCKFEST, p.Distanzplatte, 0)
            dV = (p.Staudruck + p.Gewicht) * dA * dB
            p.MGes = dV * dA / 2

            For i = 0 To aKonsolen.Count - 1
                If aKonsolen(i).Befestigungsart = p.Befestigungsart Then aTypen.Add(i)
            Next
            If aTypen.Count = 0 Then Return False

            ' Eine Konsole, zwei gleiche oder zwei verschiedene pro Gelenkarm
            For i = 0 To aTypen.Count - 1
                aPassend.Add(PruefeVariante(p, dV, aTypen(i)))
                aPassend.Add(PruefeVariante(p, dV, aTypen(i), aTypen(i)))
                For j = i + 1 To aTypen.Count - 1
                    aPassend.Add(PruefeVariante(p, dV, aTypen(i), aTypen(j)))
                Next
            Next
            aPassend = aPassend.Where(Function(v) v IsNot Nothing).OrderBy(Function(v) v.Preis).Take(3).ToList()
            If aPassend.Count = 0 Then Return False

            ReDim p.Varianten(aPassend.Count)
            p.Varianten(0) = p.Armanzahl & aKonsolen(aTypen(0)).Typ
            For i = 0 To aPassend.Count - 1
                p.Varianten(i + 1) = aPassend(i).Text & " (" & Format(aPassend(i).Preis * (100 - Rabatt) / 100, "0.00") & ")"
            Next

            oVariante = aPassend(0)
            p.Ergebnis = oVariante.Text
            p.KonsolenProArm = oVariante.KonsolenProArm
            p.BefKon = oVariante.BefKon
            p.Montageplatte = (oVariante.BefKon = C_BEFKON_PLATTE)
            p.Auszugskraft = oVariante.Auszugskraft
            p.TM = aKonsolen(oVariante.Typ).TM
            p.UB = aKonsolen(oVariante.Typ).UB
            p.OB = aKonsolen(oVariante.Typ).OB
            Return True
        End Function

        ''' <summary>
        ''' Checks one option, the bracket types of one arm. Returns Nothing where a bracket takes
        ''' more than its Mmax, or pulls harder than the ground allows even with a mounting plate.
        ''' </summary>
        Private Function PruefeVariante(ByVal p As struct_Markisenparameter, ByVal dV As Double, ByVal ParamArray aTypen() As Integer) As clsVariante
            Dim oVariante As New clsVariante With {.Typ = aTypen(0), .KonsolenProArm = aTypen.Length, .BefKon = C_BEFKON}
            Dim dZulaessig As Double = aAuszugZul(p.Untergrund)
            Dim dM, dF As Double
            Dim iBefKon As Integer

            For Each iTyp As Integer In aTypen
                With aKonsolen(iTyp)
                    dM = (p.MGes + dV * (.TM + p.AB) / 1000) / (p.Armanzahl * aTypen.Length)
                    iBefKon = C_BEFKON
                    dF = dM / ((.OB + .UB) / 1000) / iBefKon / 1000
                    If dF > dZulaessig Then
                        iBefKon = C_BEFKON_PLATTE
                        dF = dM / ((.OB + .UB) / 1000) / iBefKon / 1000
                    End If
                    If dM > .Mmax Or dF > dZulaessig Then Return Nothing

                    oVariante.BefKon = Math.Max(oVariante.BefKon, iBefKon)
                    oVariante.Auszugskraft = Math.Max(oVariante.Auszugskraft, dF)
                    oVariante.Preis = oVariante.Preis + p.Armanzahl * .Preis
                End With
            Next

            ' Anzahl vor dem Typ: "2A", zwei gleiche "4A", zwei verschiedene "2A+2B"
            If aTypen.Length = 1 Then
                oVariante.Text = p.Armanzahl & aKonsolen(aTypen(0)).Typ
            ElseIf aTypen(0) = aTypen(1) Then
                oVariante.Text = 2 * p.Armanzahl & aKonsolen(aTypen(0)).Typ
            Else
                oVariante.Text = p.Armanzahl & aKonsolen(aTypen(0)).Typ & "+" & p.Armanzahl & aKonsolen(aTypen(1)).Typ
            End If
            Return oVariante
        End Function

    End Class

End Namespace
