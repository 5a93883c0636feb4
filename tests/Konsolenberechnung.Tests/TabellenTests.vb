''' <summary>The tables dialog, as the main window's "Tabellen erzeugen" opens it.</summary>
Public Class TabellenTests
    Inherits UiTest

    <Fact>
    Public Sub WritesOneLinePerRecordAndWidth()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "TABELLEN.TXT")
        Dim messages As List(Of String) = Nothing

        ' The whole main-window lifetime runs inside WithSetting, with Spezial_User set to True.
        WithSetting("Spezial_User", "True", Sub()
                                                Using main As frmMain = MainWith("VIVA", "3000", "5000", 1)
                                                    Dialogs(AddressOf main.Tabellen_erzeugen.PerformClick, _
                                                            Sub(f)
                                                                Dim tables = CType(f, Tabellen)
                                                                ' The default name is relative; it is replaced by a
                                                                ' temp path so the test doesn't write into the
                                                                ' working directory.
                                                                Assert.Equal("TABELLEN.TXT", tables.tbFile.Text)
                                                                tables.tbFile.Text = file
                                                                ' The messages from Create are kept in the outer
                                                                ' variable and checked after every window has
                                                                ' closed.
                                                                messages = Dialogs(AddressOf tables.btnCreate.PerformClick)
                                                            End Sub)
                                                End Using
                                            End Sub)

        Dim lines = IO.File.ReadAllLines(file)
        ' The reported line count must equal the number of lines actually written.
        Assert.Equal({"Tabellen erzeugt: " & lines.Length & " Zeilen in " & file & " geschrieben."}, messages)
        ' Sixteen characters cover "TERRA;3000;" plus a four-digit width and its separator, so
        ' TERRA gets one line per width from 2000 to 7000 in steps of 500, 11 lines.
        Assert.Equal({"TERRA;3000;2000;", "TERRA;3000;2500;", "TERRA;3000;3000;", "TERRA;3000;3500;", "TERRA;3000;4000;", "TERRA;3000;4500;", _
                      "TERRA;3000;5000;", "TERRA;3000;5500;", "TERRA;3000;6000;", "TERRA;3000;6500;", "TERRA;3000;7000;"}, _
                     lines.Where(Function(line) line.StartsWith("TERRA;3000;")).Select(Function(line) line.Substring(0, 16)))
        ' After the three key fields a line carries eight more fields, some of them "-".
        Assert.Contains("TERRA;3000;5000;2B;2B;4B;4A;-;-;-;2B", lines)
        ' For VIVA the widths run from 1800 in steps of 500, but the last one is 6000 rather than
        ' 6300.
        Assert.Equal({1800, 2300, 2800, 3300, 3800, 4300, 4800, 5300, 5800, 6000}, _
                     lines.Where(Function(line) line.StartsWith("VIVA;3000;")).Select(Function(line) CInt(line.Split(";"c)(2))))
    End Sub

End Class
