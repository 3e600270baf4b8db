Imports HoaiLib

Public Class RechnerTests

    <Fact>
    Public Sub TafelUndVarianteWaehlen()
        Dim f As FrmMain = Hauptfenster
        ' Index 6 is a land-use plan: its input is an area, it has three zones and no second
        ' variant.
        f.cbxParargraph.SelectedIndex = 6
        Assert.Equal("Flächennutzungsplan", f.txtLeistungsbild.Text)
        Assert.Equal("Fläche", f.lblEingangswert.Text)
        Assert.Equal(3, f.cbxHonorarzone.Items.Count)
        Assert.False(f.optLeistungsbildSub2.Visible)
        f.cbxParargraph.SelectedIndex = 0
        Assert.Equal("Innenräume", f.optLeistungsbildSub2.Text)
        f.optLeistungsbildSub2.Checked = True
        Assert.Equal("Innenräume", f.txtLeistungsbild.Text)
        ' Switching to Innenräume also replaces the phase weights, here 30 for phase 5.
        Assert.Equal("30,0", f.dgvLeistungsphasen.Rows(4).Cells(2).Value)
    End Sub

    <Fact>
    Public Sub GrundhonorarAusZoneSatzUndEingangswert()
        ' Zone index 2 is zone III and rate index 3 is the half rate, 50,00 %.
        Dim f As FrmMain = Rechnen(2, 3, "400.000")
        Assert.Equal("50,00 %", f.txtHonorarsatz.Text)
        Assert.Equal("57.798,50 €", f.txtGrundhonorar.Text)
        ' Rate index 0 at 500.000 gives 62.900, the zone's lower bound. Index 7 takes a typed
        ' rate: 62.900 + 0,4 × (78.449 − 62.900) = 69.119,60.
        f.cbxhonorarsatz.SelectedIndex = 0
        f.txtEingangsangabe.Text = "500.000"
        Assert.Equal("62.900,00 €", f.txtGrundhonorar.Text)
        f.cbxhonorarsatz.SelectedIndex = 7
        f.txtHonorarsatz.Text = "40"
        Assert.Equal("69.119,60 €", f.txtGrundhonorar.Text)
        ' An empty input counts as zero and gives no fee.
        f.txtEingangsangabe.Text = ""
        Assert.Equal("0,00 €", f.txtGrundhonorar.Text)
    End Sub

    <Fact>
    Public Sub LeistungsphasenBewerten()
        Dim f As FrmMain = Rechnen(2, 3, "400.000")
        ' Phase 8 set to 20 gives 57.798,50 × 0,20 = 11.559,70. The total of 88 means the other
        ' phases add up to 68.
        f.dgvLeistungsphasen.Rows(7).Cells(2).Value = "20"
        Assert.Equal("11.559,70 €", f.dgvLeistungsphasen.Rows(7).Cells(5).Value)
        Assert.Equal("88,0", f.txtGesamtbewertung.Text)
        Assert.Equal("50.862,68 €", f.txtGrundhonorarBewertet.Text)
    End Sub

    <Fact>
    Public Sub UmbauUndWiederholung()
        Dim f As FrmMain = Rechnen(2, 3, "400.000")
        f.chkUmbauten.Checked = True
        f.txtUmbauSatz.Text = "20"
        ' The renovation surcharge is 20 % of 57.798,50.
        Assert.Equal("11.559,70 €", f.txtUmbauHonorar.Text)
        f.chkWiederholungen.Checked = True
        f.txtWiederholungSatz.Text = "50"
        ' Phases 1 to 7 are 66 v.H.: half of 38.147,01 €.
        Assert.Equal("-19.073,51 €", f.txtWiederholungHonorar.Text)
        ' 57.798,50 + 11.559,70 − 19.073,505 = 50.284,695, shown as 50.284,70 €.
        Assert.Equal("50.284,70 €", f.txtGrundhonorarGemindert.Text)
    End Sub

    <Fact>
    Public Sub NebenkostenUndMehrwertsteuer()
        Dim f As FrmMain = Rechnen(2, 3, "400.000")
        ' Net is 57.798,50 plus 5 % Nebenkosten; 19 % VAT on 60.688,425 is 11.530,80.
        Assert.Equal("60.688,43 €", f.txtNettohonorar.Text)
        Assert.Equal("11.530,80 €", f.txtMehrwertsteuer.Text)
        Assert.Equal("72.219,23 €", f.txtBruttohonorar.Text)
        f.txtBesondereLeistungen.Text = "1.000"
        Assert.Equal("58.798,50 €", f.txtZwischensumme.Text)
        ' Special services enter the subtotal but not the Nebenkosten base until the checkbox is
        ' set. Then 10 % of 58.798,50 is 5.879,85, and 7 % VAT on 64.678,35 is 4.527,48.
        Assert.Equal("Nebenkosten auf : 57.798,50 €", f.lblNebenkosten.Text)
        f.chkBesondereLeistungenNebenkostenwirksam.Checked = True
        f.txtNebenkostensatz.Text = "10"
        Assert.Equal("5.879,85 €", f.txtNebenkosten.Text)
        f.txtMehrwertsteuersatz.Text = "7"
        Assert.Equal("4.527,48 €", f.txtMehrwertsteuer.Text)
    End Sub

    <Fact>
    Public Sub TeilformenEinUndAusklappen()
        Dim f As FrmMain = Rechnen(2, 3, "400.000")
        f.ErweitertToolStripMenuItem.PerformClick()
        Dim hoehe As Integer = f.Height
        InvokeClick(f.picGrundhonorar)
        Assert.True(f.lblGrundhonorar.Visible)
        Assert.Equal("HZ: III; Satz: 50,00 %; Honorar = 57.798,50 €", f.lblGrundhonorar.Text)
        ' Folding the base-fee section shrinks the window by 65 and shows a one-line summary.
        ' Compact mode folds the other sections by 25, 210 and 75 three times, and Extended
        ' restores the first height.
        Assert.Equal(hoehe - 65, f.Height)
        InvokeClick(f.picGrundhonorar)
        Assert.False(f.lblGrundhonorar.Visible)
        f.KompaktToolStripMenuItem.PerformClick()
        Assert.Equal("netto : 60.688,43 €", f.lblGesamthonorar.Text)
        Assert.Equal(hoehe - 65 - 25 - 210 - 75 - 75 - 75, f.Height)
        f.ErweitertToolStripMenuItem.PerformClick()
        Assert.Equal(hoehe, f.Height)
    End Sub

    <Fact>
    Public Sub NachkommastellenDerVomHundertSaetze()
        Dim f As FrmMain = Hauptfenster
        f.tsbEnhance.PerformClick()
        f.mnuEnhance.PerformClick()
        ' Two increases give two decimals for the percentages. From 2, three decreases end at 0,
        ' so decreasing stops at zero.
        Assert.Equal(2, MyHonorarberechnung.NKvH)
        Assert.Equal("2,00", f.dgvLeistungsphasen.Rows(0).Cells(2).Value)
        f.mnuReduce.PerformClick()
        f.tsbReduce.PerformClick()
        f.tsbReduce.PerformClick()
        Assert.Equal(0, Global.HOAI50.My.Settings.NKvH)
        Assert.Equal("2", f.dgvLeistungsphasen.Rows(0).Cells(2).Value)
        f.mnuEnhance.PerformClick()
    End Sub

    <Fact>
    Public Sub Barometer()
        Dim f As FrmMain = Rechnen(2, 3, "400.000")
        f.BarometerToolStripMenuItem.PerformClick()
        Assert.True(f.tsbBarometer.Checked)
        Assert.False(f.SplitContainer1.Panel2Collapsed)
        ' The barometer panel widens the client area from 450 to 634. The reset sets the point the
        ' difference from 410.000 is measured against.
        Assert.Equal(634, f.ClientSize.Width)
        f.cmdReset.PerformClick()
        f.txtEingangsangabe.Text = "410.000"
        Assert.Equal("1.351,98 €", f.txtBarometer.Text)
        Assert.Equal("1,35 €", f.lblDifferenz01.Text)
        f.tsbBarometer.PerformClick()
        Assert.False(f.BarometerToolStripMenuItem.Checked)
        Assert.True(f.SplitContainer1.Panel2Collapsed)
        Assert.Equal(450, f.ClientSize.Width)
    End Sub

    <Fact>
    Public Sub FixOnTopUndBeenden()
        Dim f As FrmMain = Hauptfenster
        f.FixOnTopToolStripMenuItem.PerformClick()
        Assert.True(f.TopMost)
        f.FixOnTopToolStripMenuItem.PerformClick()
        Assert.False(f.TopMost)
        Dim geschlossen As Boolean
        Dim abfangen As FormClosingEventHandler = Sub(o, e)
                                                      geschlossen = True
                                                      ' Cancelling the close keeps the shared window alive
                                                      ' for the other tests, while the flag still proves
                                                      ' the close was asked for.
                                                      e.Cancel = True
                                                  End Sub
        AddHandler f.FormClosing, abfangen
        f.mnuBeenden.PerformClick()
        RemoveHandler f.FormClosing, abfangen
        Assert.True(geschlossen)
    End Sub

    ''' <summary>Raises a picture box's Click as a mouse click on it does.</summary>
    Private Shared Sub InvokeClick(ByVal Bild As PictureBox)
        ' OnClick is protected, so reflection raises the same Click event a mouse click would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Bild, {EventArgs.Empty})
    End Sub

End Class

Public Class RegelTests

    Private Shared Function Gebaeude(ByVal Wert As Double) As Honorartafel
        Dim tafel As Honorartafel = New Honorarberechnung(9).Honorartafeln(0)
        ' Zone index 2 on the first table is used by every rule test below.
        tafel.HonorarzoneIndex = 2
        tafel.Eingangswert = Wert
        Return tafel
    End Function

    <Fact>
    Public Sub UnterDerErstenZeileNullOderVonNullAus()
        Dim tafel As Honorartafel = Gebaeude(12500)
        ' An input below the first row yields 0, unless interpolation from zero is on; the
        ' expected fee is then half of 4339.
        Assert.Equal(0, tafel.Grundhonorar)
        tafel.InterPolAufNull = True
        Assert.Equal(4339 / 2, tafel.Grundhonorar, 6)
    End Sub

    <Fact>
    Public Sub BenutzerdefinierterSatz()
        Dim tafel As Honorartafel = Gebaeude(500000)
        tafel.SatzIndex = 7
        tafel.BenutzerSatz = 0.4
        ' A typed rate of 0,4 lies 40 % of the way from the lower to the upper bound at 500.000.
        Assert.Equal(62900 + 0.4 * (78449 - 62900), tafel.Grundhonorar, 6)
    End Sub

    <Fact>
    Public Sub WiederholungNurAufLeistungsphasenEinsBisSieben()
        Dim tafel As Honorartafel = Gebaeude(500000)
        tafel.Wiederholung = True
        tafel.Wiederholungssatz = 1
        tafel.Leistungsphasen(8).Bewertung = 0
        ' With phase 9 at zero and a full repetition rate, the deduction is still exactly 66 % of
        ' 62.900, so it covers phases 1 to 7 only.
        Assert.Equal(-62900 * 0.66, tafel.WiederholungHonorar, 6)
    End Sub

    <Fact>
    Public Sub BesondereLeistungenNurNebenkostenwirksamInDerBasis()
        Dim rechnung As New Honorarberechnung(9) With {.BesondereLeistungen = 1000, .Nebenkostensatz = 0.1}
        rechnung.Tafel.Eingangswert = 500000
        rechnung.Tafel.HonorarzoneIndex = 2
        ' Nebenkosten are 10 % of 62.900 alone. Once the special services count, the 1.000 is
        ' added to the base and gives 6.390.
        Assert.Equal(6290, rechnung.Nebenkosten, 6)
        rechnung.BesondereLeistungenNebenkostenwirksam = True
        Assert.Equal(6390, rechnung.Nebenkosten, 6)
    End Sub

End Class
