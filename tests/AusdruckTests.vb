Imports System.Drawing.Printing
Imports System.IO

''' <summary>
''' Each test works on the one shared main window, and reads its output from the visible controls or
''' from files written to the temp folder.
''' </summary>
Public Class AusdruckTests

    ''' <summary>The newest file a stand-in wrote to the temp folder.</summary>
    Private Shared Function Neueste(ByVal Muster As String) As String()
        ' Old files from earlier runs stay in the temp folder, so the newest by write time is the
        ' one the click just made; Last throws when no file matches.
        Return File.ReadAllLines(New DirectoryInfo(Path.GetTempPath()).GetFiles(Muster).OrderBy(Function(d) d.LastWriteTimeUtc).Last().FullName)
    End Function

    <Fact>
    Public Sub DruckenZeigtDieVorschau()
        Dim f As FrmMain = Rechnen(2, 3, "400.000")
        ' Settings are shared by all tests, so the margin is set before printing and put back to
        ' 100 after the preview closes.
        Global.HOAI50.My.Settings.PageBorderLeft = 150
        Dim links As Integer
        ' The lambda records the left margin the page is printed with; 150 reaching MarginBounds
        ' shows the setting feeds the print margins.
        Dim seite As PrintPageEventHandler = Sub(o, e) links = e.MarginBounds.Left
        AddHandler f.Druckdokument.PrintPage, seite
        ' The preview window's type is named Form, so this answer closes it and lets PerformClick
        ' return, keeping its title.
        Using vorschau As New Dialogantwort("Form")
            f.tsbDrucken.PerformClick()
            Assert.Equal("Druckvorschau", vorschau.Titel)
        End Using
        RemoveHandler f.Druckdokument.PrintPage, seite
        Global.HOAI50.My.Settings.PageBorderLeft = 100
        Assert.Equal(150, links)
        Assert.Single(f.Vorschauseiten())
    End Sub

    <Fact>
    Public Sub AusgabezeilenNachDenEinstellungen()
        Rechnen(2, 3, "400.000")
        Dim mit As List(Of String) = MyRechnerForm.Ausgabezeilen(True, True, True).Select(Function(z) z.Schluessel).ToList()
        Dim ohne As List(Of String) = MyRechnerForm.Ausgabezeilen(False, False, False).Select(Function(z) z.Schluessel).ToList()
        ' Only these keys depend on the three flags, in this order, with the table row appearing
        ' twice; Assert.Equal compares the sequences in order.
        Assert.Equal({"Projekt", "Datum", "Tafelzeile", "Tafelzeile", "Von", "Bis"}, mit.Where(Function(k) Not ohne.Contains(k)))
    End Sub

    <Fact>
    Public Sub ExportNachWord()
        Dim f As FrmMain = Rechnen(2, 3, "400.000")
        With Global.HOAI50.My.Settings
            .ExportProjektangaben = False
            .ExportDate = True
            .ExportRWtoWord = True
            ' Projektangaben off and Datum on must show up as a missing Projekt line and a present
            ' Datum line; the old values are put back right after the click.
            f.mnuExportWord.PerformClick()
            .ExportProjektangaben = True
            .ExportDate = False
            .ExportRWtoWord = False
        End With
        Dim text() As String = Neueste("HOAI50-Word-*.txt")
        ' 60.688,43 € is 57.798,50 € plus 5 % Nebenkosten (60.688,425), rounded to cents.
        Assert.Contains("Nettohonorar" & vbTab & "60.688,43 €", text)
        Assert.Contains("Tafelzeile" & vbTab & "300.000,00 €: 39.981,00 € - 49.864,00 €", text)
        Assert.Contains("Datum" & vbTab & Today.ToShortDateString(), text)
        Assert.DoesNotContain(text, Function(z) z.StartsWith("Projekt"))
    End Sub

    <Fact>
    Public Sub ExportNachExcelMitUndOhneZellbezug()
        Dim f As FrmMain = Rechnen(2, 3, "400.000")
        Global.HOAI50.My.Settings.ExportRWtoExcel = True
        f.tsbExportToExcel.PerformClick()
        Dim zellen() As String = Neueste("HOAI50-Excel-*.csv")
        ' With cell references on, each amount is exported as a formula; the plain run below
        ' writes the unrounded 60688.425 with a point as the decimal sign.
        Assert.Contains("Grundhonorar;=B10+B6*(B11-B10)", zellen)
        Assert.Contains("Nettohonorar;=B26+B27", zellen)
        Assert.Contains("Nebenkosten 5,00 % auf 57.798,50 €;=C27*(B22+B23+B24);0.05", zellen)
        Global.HOAI50.My.Settings.ExportRWtoExcel = False
        Global.HOAI50.My.Settings.Zellbezug = False
        f.mnuExportExcel.PerformClick()
        Global.HOAI50.My.Settings.Zellbezug = True
        Assert.Contains("Nettohonorar;60688.425", Neueste("HOAI50-Excel-*.csv"))
    End Sub

End Class
