Imports System.IO

Public Class DateiTests

    ''' <summary>Answers the file dialogs of f with Datei and counts them.</summary>
    Private Shared Function Antworten(ByVal f As FrmMain, ByVal Datei As String) As Integer()
        ' A one-element array lets the lambda increase the count while the caller reads the same
        ' array afterwards.
        Dim gefragt() As Integer = {0}
        ' Replacing Dateiauswahl keeps any real file dialog from opening: every request sets the
        ' file name and returns OK.
        f.Dateiauswahl = Function(dialog)
                             gefragt(0) += 1
                             dialog.FileName = Datei
                             Return DialogResult.OK
                         End Function
        Return gefragt
    End Function

    Private Shared Function Temp(ByVal Name As String) As String
        Return Path.Combine(Path.GetTempPath(), Name & ".hbr")
    End Function

    <Fact>
    Public Sub NeuBeginntLeer()
        Dim f As FrmMain = Rechnen(2, 3, "400.000")
        f.cbxParargraph.SelectedIndex = 3
        f.tsbNeu.PerformClick()
        Assert.Equal("§ 35", f.cbxParargraph.Text)
        Assert.Equal("0,00 €", f.txtEingangsangabe.Text)
        Assert.Equal("I", f.cbxHonorarzone.Text)
        Assert.Equal("", f.tsslFileName.Text)
    End Sub

    <Fact>
    Public Sub SpeichernUnterUndWiederOeffnen()
        Dim f As FrmMain = Rechnen(2, 3, "400.000")
        f.dgvLeistungsphasen.Rows(7).Cells(2).Value = "20"
        MyHonorarberechnung.Projektbezeichnung = "P-17 / Schule Nord"
        Dim gefragt() As Integer = Antworten(f, Temp("schule"))
        f.mnuSpeichernUnter.PerformClick()
        Assert.Equal(1, gefragt(0))
        Assert.Equal("schule.hbr", f.tsslFileName.Text)
        ' The input is saved as the plain number 400000, without the thousands dots it is shown
        ' with.
        Assert.Contains("400000", File.ReadAllLines(Temp("schule")))
        f.mnuNeu.PerformClick()
        ' Reopening through the first recent-file entry must restore the phase 8 value of 20 and
        ' the rated fee; 57.798,50 × 0,88 = 50.862,68.
        f.mnuLastFile_01.PerformClick()
        Assert.Equal("50.862,68 €", f.txtGrundhonorarBewertet.Text)
        Assert.Equal("20,0", f.dgvLeistungsphasen.Rows(7).Cells(2).Value)
        Assert.Equal("P-17 / Schule Nord", MyHonorarberechnung.Projektbezeichnung)
        f.mnu2009.PerformClick()
        ' Opening the file again in the 2009 edition gives back 2021 and its fee, so the edition
        ' comes from the file.
        f.tsbOeffnen.PerformClick()
        Assert.Equal("HOAI-Honorarrechner 5.0, HOAI 2021", f.Text)
        Assert.Equal("57.798,50 €", f.txtGrundhonorar.Text)
    End Sub

    <Fact>
    Public Sub SpeichernFragtNurOhneDatei()
        Dim f As FrmMain = Rechnen(2, 3, "400.000")
        Dim gefragt() As Integer = Antworten(f, Temp("speichern"))
        f.tsbSpeichern.PerformClick()
        f.txtEingangsangabe.Text = "500.000"
        f.mnuSpeichern.PerformClick()
        ' The dialog was shown once, by the first save; the second save reused the known file and
        ' wrote the new input.
        Assert.Equal(1, gefragt(0))
        Assert.Contains("500000", File.ReadAllLines(Temp("speichern")))
    End Sub

    <Fact>
    Public Sub UnlesbareDateiLaesstDieBerechnung()
        File.WriteAllText(Temp("kaputt"), "kein Inhalt")
        Dim f As FrmMain = Rechnen(2, 3, "400.000")
        Antworten(f, Temp("kaputt"))
        Using meldung As New Dialogantwort("MessageBoxForm")
            f.mnuOeffnen.PerformClick()
            Assert.EndsWith("kann nicht gelesen werden.", meldung.Meldung)
        End Using
        ' After the failed read, the earlier result stays on screen and the broken file is not
        ' added as the first recent file.
        Assert.Equal("57.798,50 €", f.txtGrundhonorar.Text)
        Assert.NotEqual(Temp("kaputt"), f.mnuLastFile_01.Text)
    End Sub

    <Fact>
    Public Sub LetzteDateienOhneDoppelteHoechstensFuenf()
        Dim f As FrmMain = Hauptfenster
        For i As Integer = 1 To 6
            Antworten(f, Temp("liste" & i))
            f.mnuSpeichernUnter.PerformClick()
        Next
        Antworten(f, Temp("liste3"))
        f.mnuSpeichernUnter.PerformClick()
        ' Saving liste3 again moves it to the top without a second entry, and liste1, the oldest,
        ' is dropped to keep five.
        Assert.Equal({Temp("liste3"), Temp("liste6"), Temp("liste5"), Temp("liste4"), Temp("liste2")},
                     {f.mnuLastFile_01.Text, f.mnuLastFile_02.Text, f.mnuLastFile_03.Text, f.mnuLastFile_04.Text, f.mnuLastFile_05.Text})
        ' The fifth entry is also kept in the settings, so the list outlives the program.
        Assert.Equal(Temp("liste2"), Global.HOAI50.My.Settings.lastfile_05)
        Assert.True(f.mnuLastFileSeparator.Available)
    End Sub

    <Fact>
    Public Sub Projekteigenschaften()
        Dim f As FrmMain = Hauptfenster
        ' The dialog is found by its type name. OK keeps the typed number, while Cancel at 321
        ' leaves the earlier P-17 in place.
        Using antwort As New Dialogantwort("frmProjekteigenschafte", Sub(dialog As frmProjekteigenschafte)
                                                                        dialog.txtProjektnummer.Text = "P-17"
                                                                        dialog.OK_Button.PerformClick()
                                                                    End Sub)
            f.tsbProjekteigenschaften.PerformClick()
        End Using
        Assert.Equal("P-17", MyHonorarberechnung.Projektnummer)
        Using antwort As New Dialogantwort("frmProjekteigenschafte", Sub(dialog As frmProjekteigenschafte)
                                                                        dialog.txtProjektnummer.Text = "P-18"
                                                                        dialog.Cancel_Button.PerformClick()
                                                                    End Sub)
            f.mnuProjekteigenschaften.PerformClick()
        End Using
        Assert.Equal("P-17", MyHonorarberechnung.Projektnummer)
    End Sub

End Class
