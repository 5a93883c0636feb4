Imports Berechnung

''' <summary>
''' Writes the results of every awning record and width for the media centre: wall mount on
''' pressure-proof ground, wind class 2, default arms, one column per ground.
''' </summary>
Public Class Tabellen

    ''' <summary>
    ''' Width step in mm between two rows of one record. The last step is shortened so that Bmax
    ''' itself gets a row.
    ''' </summary>
    Const C_BREITENSCHRITT = 500    ' [mm]

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        Dim gvBerechnungen As New clsBerechnungen()
        Dim Markisenparameter As clsBerechnungen.struct_Markisenparameter
        Dim aZeilen As New List(Of String)
        Dim sZeile As String
        Dim iBreite As Integer
        Dim i, iUntergrund As Integer

        ' Records sit at indices 1 to AnzMarSaetze of Markisenarten, and slot 0 stays empty.
        For i = 1 To gvBerechnungen.AnzMarSaetze
            With gvBerechnungen.Markisenarten(i)
                iBreite = .Bmin
                Do
                    sZeile = .Bezeichnung.Trim & ";" & .Amin & ";" & iBreite & ";"
                    ' There is one column per ground 1 to 8, each with mount type 0 and wind class
                    ' 2. Armanzahl is left at 0 in the fresh structure, so compute_Konsolen picks
                    ' the arm count from the width.
                    For iUntergrund = 1 To 8
                        Markisenparameter = New clsBerechnungen.struct_Markisenparameter With {.Markisennr = i, _
                            .Breite = iBreite, .Befestigungsart = 0, .Untergrund = iUntergrund, .Windklasse = 2}
                        ' compute_Konsolen fills Ergebnis only when an option fits, so otherwise
                        ' the cell gets a dash.
                        If gvBerechnungen.compute_Konsolen(Markisenparameter) Then
                            sZeile = sZeile & Markisenparameter.Ergebnis
                        Else
                            sZeile = sZeile & "-"
                        End If
                        If iUntergrund < 8 Then sZeile = sZeile & ";"
                    Next
                    aZeilen.Add(sZeile)
                    ' Example: Bmin 1800 and Bmax 6000 give rows 1800, 2300 … 5800, then 6000.
                    ' Leaving only after the Bmax row is what ends the loop.
                    If iBreite = .Bmax Then Exit Do
                    ' Die maximale Breite kommt immer mit
                    iBreite = Math.Min(iBreite + C_BREITENSCHRITT, .Bmax)
                Loop
            End With
        Next i

        ' Overwrites the file at the path in tbFile, one line per record and width.
        IO.File.WriteAllLines(tbFile.Text, aZeilen)
        MsgBox(aZeilen.Count & " Zeilen in " & tbFile.Text & " geschrieben.", MsgBoxStyle.Information, "Tabellen erzeugt")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
