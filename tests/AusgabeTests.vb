''' <summary>
''' Switches the HOAI edition of the open calculation and checks how the chosen table, its variant
''' and the phase values are carried over. Each edition maps the current paragraph to its own
''' counterpart, recomputing the base fee and relabelling the window and rate list. Where an edition
''' has no counterpart, a message appears and the first table is taken. It also checks that each way
''' of continuing a table past its last row gives its own fee and marks itself in the status bar.
''' Each test ends in HOAI 2021 so that later tests start in that edition.
''' </summary>
Public Class AusgabeTests

    <Fact>
    Public Sub AusgabeWechselnUndZurueck()
        Dim f As FrmMain = Rechnen(2, 3, "400.000")
        f.mnu2009.PerformClick()
        Assert.Equal("§ 34", f.cbxParargraph.Text)
        Assert.Equal("47.057,50 €", f.txtGrundhonorar.Text)
        Assert.Equal("HOAI-Honorarrechner 5.0, HOAI 2009", f.Text)
        Assert.Equal("Drittelsatz", f.cbxhonorarsatz.Items(2))
        Assert.True(f.mnu2009.Checked)
        Assert.False(f.mnu2021.Checked)
        f.mnu2021.PerformClick()
        Assert.Equal("§ 35", f.cbxParargraph.Text)
        Assert.Equal("Gebäude", f.txtLeistungsbild.Text)
        Assert.Equal("57.798,50 €", f.txtGrundhonorar.Text)
        Assert.Equal("HOAI-Honorarrechner 5.0, HOAI 2021", f.Text)
        f.optLeistungsbildSub2.Checked = True
        f.dgvLeistungsphasen.Rows(7).Cells(2).Value = "20"
        f.mnu2013.PerformClick()
        Assert.Equal("§ 35", f.cbxParargraph.Text)
        Assert.Equal("Innenräume", f.txtLeistungsbild.Text)
        Assert.Equal("20,0", f.dgvLeistungsphasen.Rows(7).Cells(2).Value)
        Assert.True(f.mnu2013.Checked)
        f.mnu1996.PerformClick()
        Assert.Equal("§ 16", f.cbxParargraph.Text)
        Assert.EndsWith(" DM", f.txtGrundhonorar.Text)
        f.mnu2021.PerformClick()
    End Sub

    <Fact>
    Public Sub VarianteUndTafelOhneGegenstueck()
        Dim f As FrmMain = Hauptfenster
        f.cbxParargraph.SelectedIndex = 5
        f.mnu2009.PerformClick()
        ' The 2021 paragraph at index 5 becomes § 43/47 in 2009, while 1996 and 1991 both map it
        ' to § 56.
        Assert.Equal("§ 43/47", f.cbxParargraph.Text)
        Assert.Equal("Verkehrsanlagen", f.txtLeistungsbild.Text)
        For Each alt As ToolStripMenuItem In {f.mnu1996, f.mnu1991}
            ' Going back to 2021 first makes each older edition map from the same 2021 paragraph.
            f.mnu2021.PerformClick()
            f.cbxParargraph.SelectedIndex = 5
            alt.PerformClick()
            Assert.Equal("§ 56 Verkehrsanlagen", f.cbxParargraph.Text & " " & f.txtLeistungsbild.Text)
        Next
        f.mnu2002.PerformClick()
        ' In 2002, index 2 is a valuation table, which has no 2013 counterpart, so the switch is
        ' expected to warn and fall back to § 35.
        f.cbxParargraph.SelectedIndex = 2
        Using meldung As New Dialogantwort("MessageBoxForm")
            f.mnu2013.PerformClick()
            Assert.StartsWith("Wertermittlungen sind in der HOAI 2013 nicht mehr enthalten", meldung.Meldung)
        End Using
        Assert.Equal("§ 35", f.cbxParargraph.Text)
        f.mnu2021.PerformClick()
    End Sub

    <Fact>
    Public Sub Tafelueberschreitung()
        ' 30.000.000 lies beyond the last table row, so the fee comes from continuing the table,
        ' by linear extrapolation by default.
        Dim f As FrmMain = Rechnen(2, 0, "30.000.000")
        Assert.Equal("2.354.793,00 €", f.txtGrundhonorar.Text)
        Assert.True(f.tsslLinExPol.Enabled)
        f.mnuRifT.PerformClick()
        Assert.Equal("2.346.350,48 €", f.txtGrundhonorar.Text)
        Assert.True(f.tsslRifT.Enabled)
        f.MnuAHOh.PerformClick()
        Assert.Equal(4, MyHonorartafel.FortschreibungGewaehlt)
        f.MnuAHOi.PerformClick()
        Assert.Equal(3, MyHonorartafel.FortschreibungGewaehlt)
        Assert.True(f.tsslAHO.Enabled)
        f.mnuHIV.PerformClick()
        Assert.True(f.tsstHIVKom.Enabled)
        Assert.False(f.tsslAHO.Enabled)
        f.mnuLineareExtrapolation.PerformClick()
        Assert.Equal("2.354.793,00 €", f.txtGrundhonorar.Text)
        f.cbxParargraph.SelectedIndex = 6
        Assert.False(f.MnuAHOi.Visible)
        f.MnuAHO.PerformClick()
        ' With index 6 there is no inhomogeneous AHO variant, yet the plain AHO item still selects
        ' method 3.
        Assert.Equal(3, MyHonorartafel.FortschreibungGewaehlt)
    End Sub

End Class
