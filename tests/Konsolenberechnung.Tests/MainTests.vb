Imports Berechnung

''' <summary>The main window: start, settings, model list, width check and version info.</summary>
Public Class MainTests
    Inherits UiTest

    ''' <summary>
    ''' Names are trimmed so the asserts compare without padding.
    ''' </summary>
    Private Shared Function Models(ByVal main As frmMain) As String()
        Return main.cmbMarType.Items.Cast(Of String)().Select(Function(name) name.Trim).ToArray()
    End Function

    <Fact>
    Public Sub StartShowsVersionAndModelsWithoutB3000ForDE()
        Dim main As frmMain = Nothing

        ' With the default test settings, starting opens no modal window.
        Assert.Empty(Dialogs(Sub() main = New frmMain()))
        Assert.StartsWith("Konsolenberechnungsprogramm - V1.01 ", main.Text)
        ' With Land DE the B3000 model is left out of the list.
        Assert.Equal({"TERRA", "VIVA"}, Models(main))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub OtherCountryListsB3000Models()
        ' WithSetting changes the cached setting only while the lambda runs. frmMain must be
        ' created inside it, because clsBerechnungen reads Land in its constructor.
        WithSetting("Land", "AT", Sub()
                                      Using main As New frmMain()
                                          Assert.Equal({"TERRA", "VIVA", "VIVA B3000"}, Models(main))
                                      End Using
                                  End Sub)
    End Sub

    <Fact>
    Public Sub DisclaimerComesForExternalUsers()
        WithSetting("Intern", "False", Sub()
                                           Dim main As frmMain = Nothing
                                           ' Dialogs answers the disclaimer by clicking btnAccept,
                                           ' and its caption is the only one recorded.
                                           Dim captions = Dialogs(Sub() main = New frmMain(), Sub(f) CType(f, frmDisclaimer).btnAccept.PerformClick())

                                           Assert.Equal({"BRARELIA Konsolenberechnungsprogramm - Disclaimer / Nutzungsvereinbarungen"}, captions)
                                           main.Dispose()
                                       End Sub)
    End Sub

    <Fact>
    Public Sub TablesAndDiscountOnlyForSpecialUsers()
        Using main As frmMain = MainWith("VIVA", "3000", "5000", 1)
            ' Or and And evaluate both sides. The controls can report Visible only because
            ' MainWith shows the form.
            Assert.False(main.Tabellen_erzeugen.Visible Or main.tbRabatt.Visible)
        End Using
        WithSetting("Spezial_User", "True", Sub()
                                                Using main As frmMain = MainWith("VIVA", "3000", "5000", 1)
                                                    Assert.True(main.Tabellen_erzeugen.Visible And main.lblRabatt.Visible And main.tbRabatt.Visible)
                                                End Using
                                            End Sub)
    End Sub

    <Fact>
    Public Sub NewerDataVersionAsksForNewerProgram()
        ' clsBerechnungen reads DATA/ relative to the working directory, so the copied data goes
        ' into a temporary folder that becomes the working directory.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "Konsolenberechnung.Tests")
        Dim lines() As String = IO.File.ReadAllLines("DATA/MARKISEN.DAT")
        Dim start As String = Environment.CurrentDirectory

        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "DATA"))
        ' The first line holds the data version. Val("1.02") exceeds Val("1.01"), which triggers
        ' the message in has_new_Version.
        lines(0) = "1.02"
        IO.File.WriteAllLines(IO.Path.Combine(folder, "DATA/MARKISEN.DAT"), lines)
        IO.File.Copy("DATA/KONSOLEN.DAT", IO.Path.Combine(folder, "DATA/KONSOLEN.DAT"), True)
        Environment.CurrentDirectory = folder
        Try
            Dim captions = Dialogs(Sub() Call New frmMain().Dispose())
            Assert.Equal({"Neuere Programmversion erforderlich: Die Daten (Version 1.02) benötigen eine neuere Programmversion als V1.01 !"}, captions)
        Finally
            ' Restored in Finally so that later tests find DATA/ and GRAPHICS/ in the build folder
            ' again.
            Environment.CurrentDirectory = start
        End Try
    End Sub

    <Fact>
    Public Sub ModelListsItsProjections()
        Using main As frmMain = MainWith("VIVA", "3000", "5000", 1)
            ' Each Ausfall of the chosen model's records appears once in cmbHeight.
            Assert.Equal({"1500", "2000", "2500", "3000"}, main.cmbHeight.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub WidthMustLieWithinTheRecordsLimits()
        ' One millimetre outside 1800 to 6000 mm is rejected with a message box, while both limits
        ' themselves open the result window.
        For Each width In {"1799", "6001"}
            Using main As frmMain = MainWith("VIVA", "3000", width, 1)
                Assert.Equal({"Ungültige Breite für VIVA mit Ausfall 3000 mm: Die Breite muss zwischen 1800 und 6000 mm liegen !"}, _
                             Dialogs(AddressOf main.btnCompute.PerformClick))
            End Using
        Next
        For Each width In {"1800", "6000"}
            Using main As frmMain = MainWith("VIVA", "3000", width, 1)
                Assert.Equal({"Konsolenberechnung - Ergebnis"}, Dialogs(AddressOf main.btnCompute.PerformClick))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub VersionInfoNamesVersionsCountryAndRecords()
        Using main As New frmMain()
            main.Show()
            ' AnzMarSaetze counts every non-blank data line regardless of Land, so the 10 include
            ' records that DE does not list.
            Assert.Equal({"Versionsinfo: Programmversion: 1.01" & vbCrLf & "Datenversion: 1.01" & vbCrLf & "Ländercode: DE" & vbCrLf & "Markisen-Datensätze: 10"}, _
                         Dialogs(AddressOf main.btnVersion.PerformClick))
        End Using
    End Sub

End Class
