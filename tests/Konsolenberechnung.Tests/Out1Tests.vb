''' <summary>The result window, as the main window's Berechnen opens it, and the windows it opens.</summary>
Public Class Out1Tests
    Inherits UiTest

    ''' <summary>Clicks Berechnen and hands the result window, while it is shown, to check.</summary>
    Private Shared Function Result(ByVal main As frmMain, Optional ByVal check As Action(Of frmOut1) = Nothing) As List(Of String)
        ' When no check is given the result window is only opened and closed, and the returned
        ' list is the one the no-solution test compares to the expected message text; the cast
        ' assumes the window that opens is a frmOut1.
        Return Dialogs(AddressOf main.btnCompute.PerformClick, Sub(f) If check IsNot Nothing Then check(CType(f, frmOut1)))
    End Function

    <Fact>
    Public Sub ResultWindowShowsTheWorkedExample()
        Using main As frmMain = MainWith("VIVA", "3000", "5000", 1)
            Result(main, Sub(out)
                             ' All nine fields are compared as one array, so a failure shows every
                             ' displayed value together; the label lists the third MainWith
                             ' argument first ("5000 x 3000 mm"), and "2,79" is written with a
                             ' decimal comma.
                             Assert.Equal({"VIVA", "5000 x 3000 mm", "2700", "2,79", "2B / U1 / WK2", "Nein", "2", "1", "2"}, _
                                          {out.lblMarType.Text, out.lblWidthHeight.Text, out.lblNmMar.Text, out.lblAuszug.Text, out.lblKonsoleOut.Text, _
                                           out.cmbMontPlate.Text, out.cmbArms.Text, out.tbKonArm.Text, out.tbBefKon.Text})
                             Assert.NotNull(out.PicKonsole1.Image)
                             ' With only four MainWith arguments the spacer-plate label stays
                             ' hidden; the spacer-plate test passes two more and expects it shown.
                             Assert.False(out.lblIsolation2.Visible)
                         End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub WindClassAndArmsComputeAgain()
        Using main As frmMain = MainWith("VIVA", "3000", "5000", 1)
            Result(main, Sub(out)
                             ' Changing the selection is enough to recompute: the assertions
                             ' expect 2700 to become 3600, the WK suffix to follow the selection,
                             ' and a pressure of 110 to appear.
                             out.cmbWK.SelectedItem = "3"
                             Assert.Equal({"3600", "2B / U1 / WK3", "110"}, {out.lblNmMar.Text, out.lblKonsoleOut.Text, out.tbPressure.Text})
                             ' Order matters: WK3 from the previous step must survive while the
                             ' arm count changes the prefix from 2B to 4A.
                             out.cmbArms.SelectedItem = "4"
                             Assert.Equal("4A / U1 / WK3", out.lblKonsoleOut.Text)
                         End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SpacerPlateThicknessShowsAndCounts()
        ' The two extra arguments are expected to show up as "40 mm" on the hidden label, as 40 in
        ' tbDst_AB and as a first variant of 2D instead of 2B.
        Using main As frmMain = MainWith("VIVA", "3000", "5000", 1, 2, "40")
            Result(main, Sub(out)
                             Assert.True(out.lblIsolation2.Visible)
                             Assert.Equal({"40 mm", "40", "2D"}, {out.lblIsolation2.Text, out.tbDst_AB.Text, out.aKonVariants(0)})
                         End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub NoSolutionShowsMessageAndNoWindow()
        Using main As frmMain = MainWith("VIVA", "3000", "5000", 7)
            ' For input 7 the only captured text is the message, so no result window appears, and
            ' the compute button must remain usable for a new attempt.
            Assert.Equal({"Keine Lösung: Für diese Eingaben passt keine Konsolenvariante." & vbCrLf & "Bitte Untergrund oder Befestigungsart ändern."}, Result(main))
            Assert.True(main.btnCompute.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DrawingOfFirstBracketOrPlaceholder()
        Using main As frmMain = MainWith("VIVA", "3000", "5000", 1)
            Result(main, Sub(out)
                             ' Without a drawing file for the first bracket of "2B" the
                             ' placeholder path comes back.
                             Assert.Equal("GRAPHICS/DRAWING_MISSING.JPG", out.GetMarGraphics("2B (144,00)", main.cmbMarType.Text))
                             ' A copy of an existing picture stands in as the A drawing; overwrite
                             ' is allowed so a file left behind by an aborted run doesn't throw.
                             IO.File.Copy("GRAPHICS/K1.JPG", "GRAPHICS/VIVA_A.JPG", True)
                             Try
                                 ' For "2A+2B" the file named after the first bracket, A, is
                                 ' chosen.
                                 Assert.Equal("GRAPHICS/VIVA_A.JPG", out.GetMarGraphics("2A+2B (240,00)", main.cmbMarType.Text))
                             Finally
                                 ' The copy is removed even on failure, so later runs again hit
                                 ' the placeholder case.
                                 IO.File.Delete("GRAPHICS/VIVA_A.JPG")
                             End Try
                         End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub VariantsWindowShowsThreeColumns()
        Using main As frmMain = MainWith("VIVA", "3000", "5000", 1)
            Result(main, Sub(out)
                             ' The variants window is opened from inside the check, while the
                             ' result window is still shown.
                             Dim captions = Dialogs(AddressOf out.btnVariant.PerformClick, _
                                 Sub(f)
                                     Dim variants = CType(f, frmVariant)
                                     ' Each line, including the last, ends in vbNewLine, so the
                                     ' expected text has a trailing line break.
                                     Assert.Equal("Konsole Typ A" & vbNewLine & "2 Stück +" & vbNewLine & "Konsole Typ B" & vbNewLine & "2 Stück" & vbNewLine, variants.lblVariant3.Text)
                                     Assert.NotNull(variants.PicVariant3B.Image)
                                     Assert.Null(variants.PicVariant2B.Image)
                                 End Sub)
                             ' The list returned here holds the variants window's caption.
                             Assert.Equal({"Alternativen für 2 Konsolen Typ A"}, captions)
                         End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub InfoWindowShowsItsPictures()
        Using main As frmMain = MainWith("VIVA", "3000", "5000", 1)
            Result(main, Sub(out) Dialogs(AddressOf out.btnInfo.PerformClick, _
                                          Sub(f)
                                              Dim info = CType(f, frmInfo)
                                              Assert.Equal(4, info.TabControl1.TabPages.Count)
                                              Assert.NotNull(info.PicK2.Image)
                                          End Sub))
        End Using
    End Sub

    <Fact>
    Public Sub InfoTextIsKeptForTheNextPrintMenu()
        Using main As frmMain = MainWith("VIVA", "3000", "5000", 1)
            Result(main, Sub(out)
                             ' The first opening only types the text; the second reads it back,
                             ' which passes only if the result window keeps it between openings.
                             Dialogs(AddressOf out.btnPrint.PerformClick, Sub(f) CType(f, frmPrint).tbText.Text = "Kunde Meier")
                             Dim text As String = Nothing
                             Dialogs(AddressOf out.btnPrint.PerformClick, Sub(f) text = CType(f, frmPrint).tbText.Text)
                             Assert.Equal("Kunde Meier", text)
                         End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub PrintingWritesThePageAsPdf()
        ' The test looks for the PDF in a "PDF" folder under the user profile, which it polls
        ' below.
        Dim folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' PDFs from earlier runs are ignored by their write time; subtracting a second keeps a
        ' file stamped at the very start from being missed.
        Dim started As Date = Date.Now.AddSeconds(-1)

        Using main As frmMain = MainWith("VIVA", "3000", "5000", 1)
            Result(main, Sub(out) Dialogs(AddressOf out.btnPrint.PerformClick, _
                                          Sub(f)
                                              Dim print = CType(f, frmPrint)
                                              print.tbText.Text = "Kunde Meier"
                                              ' A preview first: the print afterwards in the same menu still reaches the printer.
                                              Dim rendered As Boolean = False
                                              ' EndPrint fires once the preview has rendered every
                                              ' page, which the assertion below relies on.
                                              AddHandler print.PrintDocument1.EndPrint, Sub() rendered = True
                                              ' Refresh makes the preview control render its pages
                                              ' before the dialog closes.
                                              Dialogs(AddressOf print.btnPreview.PerformClick, Sub(d) CType(d, PrintPreviewDialog).PrintPreviewControl.Refresh())
                                              Assert.True(rendered)
                                              ' The print dialog is confirmed through its
                                              ' AcceptButton, sending the page to the printer
                                              ' after the preview.
                                              Dialogs(AddressOf print.btnPrint.PerformClick, Sub(d) CType(d.AcceptButton, Button).PerformClick())
                                          End Sub))
        End Using

        Dim pdf As String = Nothing
        ' The printer output can arrive late, so the folder is polled up to 60 times at 500 ms,
        ' about 30 seconds.
        For i = 1 To 60
            If IO.Directory.Exists(folder) Then pdf = IO.Directory.GetFiles(folder, "*.pdf").FirstOrDefault(Function(file) IO.File.GetLastWriteTime(file) >= started)
            If pdf IsNot Nothing Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.NotNull(pdf)
        ' "-" sends the extracted text to standard output; redirecting it requires UseShellExecute
        ' to be False.
        Dim pdftotext = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text As String = pdftotext.StandardOutput.ReadToEnd()
        ' Besides the window's values, the page must contain the typed text and the variant 3
        ' section.
        For Each value In {"Kunde Meier", "VIVA", "5000 x 3000 mm", "2B / U1 / WK2", "Variante 3:", "Konsole Typ B"}
            Assert.Contains(value, text)
        Next
    End Sub

End Class
