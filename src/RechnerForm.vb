Imports HoaiLib

''' <summary>
''' The calculator side of FrmMain: owns the six collapsible panels, reads the inputs into the
''' model and writes the model back into every control.
''' </summary>
Public Class RechnerForm

    ''' <summary>Index 0 to 5: Honorartafel, Grundhonorar, Leistungsphasen, Erhöhungen, Sonstiges, Gesamthonorar.</summary>
    Public Teilformen As New List(Of RechnerTeilform)
    ''' <summary>The Nettohonorar at the last click on cmdReset.</summary>
    Public BarometerBasis As Double
    ''' <summary>
    ''' Stays False until Starten has chosen a table, so Einlesen and ReDraw do nothing while
    ''' MyHonorartafel may still be Nothing.
    ''' </summary>
    Private Bereit As Boolean
    ''' <summary>
    ''' True while ReDraw writes the controls; any Einlesen or ReDraw reached meanwhile returns at
    ''' once, so half-written values are not read back into the model and the drawing does not
    ''' recurse.
    ''' </summary>
    Private Zeichnet As Boolean

    ''' <summary>
    ''' The last argument is the panel's index, equal to its position in Teilformen; Starten passes
    ''' it back to Einblenden and Ausblenden, and visibility comes from the settings.
    ''' </summary>
    Public Sub New()
        Teilformen.Add(New RechnerTeilform("Honorartafel", 20, 45, CBool(My.Settings.ShowFrmHonorartafel), 0))
        Teilformen.Add(New RechnerTeilform("Grundhonorar", 20, 85, My.Settings.ShowFrmGrundhonorar, 1))
        Teilformen.Add(New RechnerTeilform("Leistungsphasen", 20, 230, My.Settings.ShowFrmLeistungsphasen, 2))
        Teilformen.Add(New RechnerTeilform("Abminderungen und Erhöhungen", 20, 95, My.Settings.ShowFrmAbminderungen, 3))
        Teilformen.Add(New RechnerTeilform("Sonstiges", 20, 95, My.Settings.ShowFrmSonstiges, 4))
        Teilformen.Add(New RechnerTeilform("Gesamthonorar", 20, 95, My.Settings.ShowFrmGesamthonorar, 5))
    End Sub

    ''' <summary>
    ''' Called once FrmMain is loaded: takes the rates from the settings, chooses the first table,
    ''' shows it and sets the panels as the settings say.
    ''' </summary>
    Public Sub Starten()
        ' The rates are set before TafelWaehlen and the first ReDraw, so the first drawing already
        ' shows the saved rates.
        MyHonorarberechnung.NKvH = My.Settings.NKvH
        MyHonorarberechnung.Nebenkostensatz = My.Settings.Nebenkostensatz
        MyHonorarberechnung.Mehrwertsteuersatz = My.Settings.Mehrwertsteuersatz
        ' With MyHonorartafel cleared, TafelWaehlen copies nothing over and the first table keeps
        ' its own inputs; the cleared paragraph list makes ReDraw refill it, since its count no
        ' longer matches.
        MyHonorartafel = Nothing
        FrmMain.cbxParargraph.Items.Clear()
        TafelWaehlen(0)
        ' Bereit is set only once a table exists; ReDraw(False) fills the controls without
        ' restacking, which the loop below does itself.
        Bereit = True
        ReDraw(False)
        For Each teil As RechnerTeilform In Teilformen
            ' Scale relative to 96 dots per inch, e.g. 1.25 at 120; ReDraw re-collapses panels
            ' only once this is above 0. Only the last panel (index 5) passes True, so the
            ' restacking and form height follow once, after all six panels are set.
            teil.DarstellungsFaktor = FrmMain.CurrentAutoScaleDimensions.Height / 96
            teil.ShowFrameSummery = My.Settings.ShowFrameSummery
            If teil.Eingeblendet Then
                teil.Einblenden(teil.Index, teil.Index = 5)
            Else
                teil.Ausblenden(teil.Index, teil.Index = 5)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Makes the table at Index of the current list the chosen one; zone, rate, input value,
    ''' extrapolation, Umbau and Wiederholung go over from the table chosen before.
    ''' </summary>
    Public Sub TafelWaehlen(ByVal Index As Integer)
        ' The chosen table becomes both the form's table and the calculation's Tafel, so both
        ' always refer to the same object.
        Dim alt As Honorartafel = MyHonorartafel
        MyHonorartafel = MyHonorarberechnung.Honorartafeln(Index)
        MyHonorarberechnung.Tafel = MyHonorartafel
        ' Nothing to carry over on the first choice or when the same table is chosen again.
        If alt Is Nothing OrElse alt Is MyHonorartafel Then Return
        With MyHonorartafel
            ' The zone index is clamped to the new table's zones, e.g. index 4 on a table with
            ' three zones becomes 2. Phase Bewertungen and LeistungsbildSub are not copied, so the
            ' new table keeps its own.
            .HonorarzoneIndex = Math.Min(alt.HonorarzoneIndex, .Aktuell.Zonen.Count - 1)
            .SatzIndex = alt.SatzIndex
            .BenutzerSatz = alt.BenutzerSatz
            .Eingangswert = alt.Eingangswert
            .FortschreibungGewaehlt = alt.FortschreibungGewaehlt
            .Umbau = alt.Umbau
            .Umbausatz = alt.Umbausatz
            .Wiederholung = alt.Wiederholung
            .Wiederholungssatz = alt.Wiederholungssatz
        End With
    End Sub

    ''' <summary>
    ''' Reads every input control of the six panels into the model, then redraws.
    ''' </summary>
    Public Sub Einlesen()
        ' Also stops the reading that control changes made by ReDraw itself would trigger.
        If Not Bereit OrElse Zeichnet Then Return
        With FrmMain
            Dim phasen As List(Of Leistungsphase) = MyHonorartafel.Leistungsphasen
            ' Bewertungen are read only while the grid has one row per phase; cell 2 holds the
            ' chosen v.H. that ReDraw wrote. The phase list was taken before LeistungsbildSub
            ' changes below, so the values go to the Leistungsbild the grid still shows.
            If .dgvLeistungsphasen.Rows.Count = phasen.Count Then
                For i As Integer = 0 To phasen.Count - 1
                    phasen(i).Bewertung = GetValFromString(Convert.ToString(.dgvLeistungsphasen.Rows(i).Cells(2).Value))
                Next
            End If
            MyHonorartafel.LeistungsbildSub = .optLeistungsbildSub2.Checked
            ' SelectedIndex is -1 with nothing chosen; the Honorarzone property clamps that to the
            ' first zone.
            MyHonorartafel.HonorarzoneIndex = .cbxHonorarzone.SelectedIndex
            MyHonorartafel.SatzIndex = .cbxhonorarsatz.SelectedIndex
            ' Only the custom rate is read back; the box shows percent, so 40 becomes 0.4. For the
            ' fixed rates the box is read-only and Honorarsatz supplies the value.
            If MyHonorartafel.SatzIndex = 7 Then MyHonorartafel.BenutzerSatz = GetValFromString(.txtHonorarsatz.Text) / 100
            ' Kept in the shown currency; Honorartafel converts cost inputs back to euro for the
            ' table lookup.
            MyHonorartafel.Eingangswert = GetValFromString(.txtEingangsangabe.Text)
            MyHonorartafel.Umbau = .chkUmbauten.Checked
            MyHonorartafel.Umbausatz = GetValFromString(.txtUmbauSatz.Text) / 100
            MyHonorartafel.Wiederholung = .chkWiederholungen.Checked
            MyHonorartafel.Wiederholungssatz = GetValFromString(.txtWiederholungSatz.Text) / 100
            MyHonorarberechnung.BesondereLeistungen = GetValFromString(.txtBesondereLeistungen.Text)
            MyHonorarberechnung.BesondereLeistungenNebenkostenwirksam = .chkBesondereLeistungenNebenkostenwirksam.Checked
            MyHonorarberechnung.Nebenkostensatz = GetValFromString(.txtNebenkostensatz.Text) / 100
            MyHonorarberechnung.Mehrwertsteuersatz = GetValFromString(.txtMehrwertsteuersatz.Text) / 100
        End With
        ReDraw(False)
    End Sub

    ''' <summary>
    ''' The form height the six panels need, from the title bar to the status bar.
    ''' </summary>
    Public ReadOnly Property Hoehe As Long
        Get
            With FrmMain
                ' Window frame (Height minus client height) plus the top tool strip, the bottom
                ' edge of the last group box, a 5-pixel margin and the status strip.
                Return .Height - .ClientSize.Height + .ToolStripContainer1.TopToolStripPanel.Height + .gbxGesamthonorar.Top + .gbxGesamthonorar.Height + 5 + .StatusStrip1.Height
            End With
        End Get
    End Property

    ''' <summary>The year of the chosen edition.</summary>
    Public ReadOnly Property Ausgabe As String
        Get
            ' Choose is 1-based, so AusgabeGewaehlt 4 gives "1991" and 9 gives "2021"; a value
            ' outside 4 to 9 yields Nothing.
            Return Choose(MyHonorarberechnung.AusgabeGewaehlt - 3, "1991", "1996", "2002", "2009", "2013", "2021")
        End Get
    End Property

    ''' <summary>
    ''' One line of the printed page and the exports: Schluessel names it for the Excel formulas,
    ''' Text is the formatted value, Wert the amount and Satz a rate or v.H. beside it.
    ''' </summary>
    Public Class Ausgabezeile
        Public Schluessel As String
        Public Bezeichnung As String
        Public Text As String
        ''' <summary>
        ''' Nothing on lines that carry only text, such as Projekt or Tafel.
        ''' </summary>
        Public Wert As Object
        Public Satz As Object
    End Class

    ''' <summary>
    ''' The calculation as lines for the printed page and the exports; the project, the date and
    ''' the calculation path (the two table rows used and the interpolated von and bis) as asked.
    ''' </summary>
    Public Function Ausgabezeilen(ByVal Projekt As Boolean, ByVal Datum As Boolean, ByVal Rechenweg As Boolean) As List(Of Ausgabezeile)
        Dim zeilen As New List(Of Ausgabezeile)
        ' Each call appends one line, so the call order below is the order of the printed page and
        ' the exports.
        Dim zeile = Sub(Schluessel As String, Bezeichnung As String, Text As String, Wert As Object, Satz As Object)
                        zeilen.Add(New Ausgabezeile With {.Schluessel = Schluessel, .Bezeichnung = Bezeichnung, .Text = Text, .Wert = Wert, .Satz = Satz})
                    End Sub
        Dim tafel As Honorartafel = MyHonorartafel
        Dim w As String = tafel.Waehrung
        ' Two decimals plus the currency suffix of the current edition, " DM" or " €".
        Dim betrag = Function(Wert As Double) Format(Wert, "#,##0.00") & w
        zeile("Ausgabe", "HOAI-Ausgabe", "HOAI " & Ausgabe, Nothing, Nothing)
        If Projekt Then zeile("Projekt", "Projekt", Trim(MyHonorarberechnung.Projektnummer & " " & MyHonorarberechnung.Projektbezeichnung), Nothing, Nothing)
        If Datum Then zeile("Datum", "Datum", Today.ToShortDateString(), Nothing, Nothing)
        zeile("Tafel", "Honorartafel", tafel.Paragraph & " " & tafel.Titel, Nothing, Nothing)
        zeile("Leistungsbild", "Leistungsbild", tafel.Leistungsbild, Nothing, Nothing)
        zeile("Zone", "Honorarzone", tafel.Honorarzone.Bezeichnung, Nothing, Nothing)
        zeile("Satz", "Honorarsatz", FrmMain.cbxhonorarsatz.Text & " " & Format(tafel.Honorarsatz, "#,##0.00 %"), tafel.Honorarsatz, Nothing)
        zeile("Wert", tafel.Aktuell.Bezeichnung, Format(tafel.Eingangswert, "#,##0.00") & tafel.Einheit, tafel.Eingangswert, Nothing)
        If Rechenweg Then
            Dim werte As List(Of Double) = tafel.Aktuell.Eingangswerte
            ' The row is clamped so rows k and k+1 both exist: below the first row rows 0 and 1
            ' are shown, above the last row the last two, the pair Wert extrapolates from. With
            ' five rows and Zeile 4, i is 3.
            Dim i As Integer = Math.Min(Math.Max(tafel.Zeile, 0), werte.Count - 2)
            For Each k As Integer In {i, i + 1}
                ' Cost rows are stored in euro and multiplied by Faktor for a DM edition; other
                ' units are shown as stored.
                zeile("Tafelzeile", "Tafelzeile", Format(werte(k) * If(tafel.Aktuell.Einheit = "€", tafel.Faktor, 1), "#,##0.00") & tafel.Einheit & ": " &
                      betrag(tafel.Honorarzone.Von(k) * tafel.Faktor) & " - " & betrag(tafel.Honorarzone.Bis(k) * tafel.Faktor), Nothing, Nothing)
            Next
            zeile("Von", "von (interpoliert)", betrag(tafel.Von), tafel.Von, Nothing)
            zeile("Bis", "bis (interpoliert)", betrag(tafel.Bis), tafel.Bis, Nothing)
        End If
        ' Read once and passed to every phase, so all phase fees rest on the same Grundhonorar.
        Dim g As Double = tafel.Grundhonorar
        zeile("Grundhonorar", "Grundhonorar", betrag(g), g, Nothing)
        For Each p As Leistungsphase In tafel.Leistungsphasen
            ' Keys run "Phase1", "Phase2" and so on; Wert is the phase fee and Satz its chosen
            ' v.H.
            zeile("Phase" & p.Nummer, "Lph. " & p.Nummer & " " & p.Bezeichnung, Format(p.Bewertung, VhFormat()) & " v.H.  " & betrag(p.Honorar(g)), p.Honorar(g), p.Bewertung)
        Next
        zeile("Bewertet", "Bewertetes Grundhonorar (" & Format(tafel.LeistungsphasenGesamtbewertung, VhFormat()) & " v.H.)", betrag(tafel.GrundhonorarBewertet), tafel.GrundhonorarBewertet, Nothing)
        ' With Umbau off the rate is given as 0 rather than the stored Umbausatz, matching the fee
        ' of 0.
        zeile("Umbau", "Umbauzuschlag " & Format(If(tafel.Umbau, tafel.Umbausatz, 0), "#,##0.00 %"), betrag(tafel.UmbauHonorar), tafel.UmbauHonorar, If(tafel.Umbau, tafel.Umbausatz, 0))
        zeile("Wiederholung", "Wiederholungen (Lph. 1-7) " & Format(If(tafel.Wiederholung, tafel.Wiederholungssatz, 0), "#,##0.00 %"), betrag(tafel.WiederholungHonorar), tafel.WiederholungHonorar, If(tafel.Wiederholung, tafel.Wiederholungssatz, 0))
        zeile("BL", "Besondere Leistungen", betrag(MyHonorarberechnung.BesondereLeistungen), MyHonorarberechnung.BesondereLeistungen, Nothing)
        zeile("Zwischensumme", "Zwischensumme", betrag(MyHonorarberechnung.Zwischensumme), MyHonorarberechnung.Zwischensumme, Nothing)
        zeile("Nebenkosten", "Nebenkosten " & Format(MyHonorarberechnung.Nebenkostensatz, "#,##0.00 %") & " auf " & betrag(MyHonorarberechnung.NebenkostenBasis), betrag(MyHonorarberechnung.Nebenkosten), MyHonorarberechnung.Nebenkosten, MyHonorarberechnung.Nebenkostensatz)
        zeile("Netto", "Nettohonorar", betrag(MyHonorarberechnung.Nettohonorar), MyHonorarberechnung.Nettohonorar, Nothing)
        zeile("MwSt", "Mehrwertsteuer " & Format(MyHonorarberechnung.Mehrwertsteuersatz, "#,##0.00 %"), betrag(MyHonorarberechnung.Mehrwertsteuer), MyHonorarberechnung.Mehrwertsteuer, MyHonorarberechnung.Mehrwertsteuersatz)
        zeile("Brutto", "Bruttohonorar", betrag(MyHonorarberechnung.Bruttohonorar), MyHonorarberechnung.Bruttohonorar, Nothing)
        Return zeilen
    End Function

    ''' <summary>The Nettohonorar with the input value raised by Zuschlag.</summary>
    Private Function NettohonorarBei(ByVal Zuschlag As Double) As Double
        ' The input is raised only for the read of Nettohonorar and then put back, so ReDraw
        ' leaves the model with the user's value.
        Dim x As Double = MyHonorartafel.Eingangswert
        MyHonorartafel.Eingangswert = x + Zuschlag
        NettohonorarBei = MyHonorarberechnung.Nettohonorar
        MyHonorartafel.Eingangswert = x
    End Function

    ''' <summary>Writes a text into a box unless the user is typing in it.</summary>
    Private Shared Sub Schreiben(ByVal Box As TextBox, ByVal Text As String)
        ' A focused box is skipped so the caret and a half-typed entry are not replaced while the
        ' user types.
        If Not Box.Focused Then Box.Text = Text
    End Sub

    ''' <summary>
    ''' Writes the model into every control of FrmMain and the collapsed panels' summaries; with
    ''' DoRisize the panels are restacked and the form height follows.
    ''' </summary>
    Public Sub ReDraw(Optional ByVal DoRisize As Boolean = True)
        If Not Bereit OrElse Zeichnet Then Return
        Zeichnet = True
        Try
            ' The same tables loaded again (2013 for 2021, 2002 for 1996 and 1991), with no table
            ' chosen: the table goes on as it was, phases and Leistungsbild too, at its position.
            If Not MyHonorarberechnung.Honorartafeln.Contains(MyHonorartafel) Then
                ' Tafelindex is 1-based: a table with Tafelindex 3 goes back into slot 2.
                MyHonorarberechnung.Honorartafeln(MyHonorartafel.Tafelindex - 1) = MyHonorartafel
                MyHonorarberechnung.Tafel = MyHonorartafel
            End If
            Dim tafel As Honorartafel = MyHonorartafel
            ' Editions 4 and 5 (1991 and 1996) are shown in DM unless EuroStattDM is set. This is
            ' set before any amount is read, because Von and Bis depend on Faktor.
            tafel.InDM = (MyHonorarberechnung.AusgabeGewaehlt = 4 Or MyHonorarberechnung.AusgabeGewaehlt = 5) And Not My.Settings.EuroStattDM
            tafel.InterPolAufNull = My.Settings.InterPolAufNull
            Dim w As String = tafel.Waehrung
            Dim g As Double = tafel.Grundhonorar
            With FrmMain
                .Text = "HOAI-Honorarrechner 5.0, HOAI " & Ausgabe
                .mnu2021.Checked = MyHonorarberechnung.AusgabeGewaehlt = 9
                .mnu2013.Checked = MyHonorarberechnung.AusgabeGewaehlt = 8
                .mnu2009.Checked = MyHonorarberechnung.AusgabeGewaehlt = 7
                .mnu2002.Checked = MyHonorarberechnung.AusgabeGewaehlt = 6
                .mnu1996.Checked = MyHonorarberechnung.AusgabeGewaehlt = 5
                .mnu1991.Checked = MyHonorarberechnung.AusgabeGewaehlt = 4

                ' The list is refilled only when the number of tables changes, so the selection is
                ' not reset on every redraw.
                If .cbxParargraph.Items.Count <> MyHonorarberechnung.Honorartafeln.Count Then
                    .cbxParargraph.Items.Clear()
                    For Each t As Honorartafel In MyHonorarberechnung.Honorartafeln
                        .cbxParargraph.Items.Add(t.Paragraph)
                    Next
                End If
                .cbxParargraph.SelectedIndex = tafel.Tafelindex - 1
                .txtLeistungsbild.Text = tafel.Leistungsbild
                .optLeistungsbildSub1.Visible = tafel.Varianten.Count > 1
                .optLeistungsbildSub2.Visible = tafel.Varianten.Count > 1
                ' Sub1 names the first variant and Sub2 the last; Aktuell picks index 1 for
                ' LeistungsbildSub, the last of two.
                .optLeistungsbildSub1.Text = tafel.Varianten(0).Name
                .optLeistungsbildSub2.Text = tafel.Varianten(tafel.Varianten.Count - 1).Name
                .optLeistungsbildSub1.Checked = Not tafel.LeistungsbildSub
                .optLeistungsbildSub2.Checked = tafel.LeistungsbildSub

                .lblEingangswert.Text = tafel.Aktuell.Bezeichnung
                Dim zonen() As String = tafel.Aktuell.Zonen.Select(Function(z) z.Bezeichnung).ToArray()
                ' The zone list is replaced only when the names differ, avoiding a rebuild on each
                ' redraw.
                If Not zonen.SequenceEqual(.cbxHonorarzone.Items.Cast(Of String)()) Then
                    .cbxHonorarzone.Items.Clear()
                    .cbxHonorarzone.Items.AddRange(zonen)
                End If
                ' IndexOf of the clamped zone, so an out-of-range HonorarzoneIndex shows the zone
                ' actually used.
                .cbxHonorarzone.SelectedIndex = tafel.Aktuell.Zonen.IndexOf(tafel.Honorarzone)
                .cbxhonorarsatz.SelectedIndex = tafel.SatzIndex
                .txtHonorarsatz.ReadOnly = tafel.SatzIndex <> 7
                Schreiben(.txtHonorarsatz, Format(tafel.Honorarsatz, "#,##0.00 %"))
                Schreiben(.txtEingangsangabe, Format(tafel.Eingangswert, "#,##0.00") & tafel.Einheit)
                .txtGrundhonorar.Text = Format(g, "#,##0.00") & w

                Dim phasen As List(Of Leistungsphase) = tafel.Leistungsphasen
                ' Rows are rebuilt only when the phase count changes; Einlesen reads the grid only
                ' when the counts match.
                If .dgvLeistungsphasen.Rows.Count <> phasen.Count Then
                    .dgvLeistungsphasen.Rows.Clear()
                    For Each p As Leistungsphase In phasen
                        .dgvLeistungsphasen.Rows.Add()
                    Next
                End If
                For i As Integer = 0 To phasen.Count - 1
                    Dim zellen As DataGridViewCellCollection = .dgvLeistungsphasen.Rows(i).Cells
                    zellen(0).Value = phasen(i).Nummer
                    zellen(1).Value = phasen(i).Bezeichnung
                    ' A cell being edited keeps the user's text, for the same reason as Schreiben.
                    If Not zellen(2).IsInEditMode Then zellen(2).Value = Format(phasen(i).Bewertung, VhFormat())
                    zellen(3).Value = "von"
                    zellen(4).Value = Format(phasen(i).VomHundert, VhFormat())
                    zellen(5).Value = Format(phasen(i).Honorar(g), "#,##0.00") & w
                Next
                .txtGesamtbewertung.Text = Format(tafel.LeistungsphasenGesamtbewertung, VhFormat())
                .txtGrundhonorarBewertet.Text = Format(tafel.GrundhonorarBewertet, "#,##0.00") & w

                .chkUmbauten.Checked = tafel.Umbau
                .txtUmbauSatz.ReadOnly = Not tafel.Umbau
                Schreiben(.txtUmbauSatz, Format(tafel.Umbausatz, "#,##0.00 %"))
                .txtUmbauHonorar.Text = Format(tafel.UmbauHonorar, "#,##0.00") & w
                .chkWiederholungen.Checked = tafel.Wiederholung
                .txtWiederholungSatz.ReadOnly = Not tafel.Wiederholung
                Schreiben(.txtWiederholungSatz, Format(tafel.Wiederholungssatz, "#,##0.00 %"))
                .txtWiederholungHonorar.Text = Format(tafel.WiederholungHonorar, "#,##0.00") & w
                .txtGrundhonorarGemindert.Text = Format(tafel.GrundhonorarGemindert, "#,##0.00") & w

                Schreiben(.txtBesondereLeistungen, Format(MyHonorarberechnung.BesondereLeistungen, "#,##0.00") & w)
                .chkBesondereLeistungenNebenkostenwirksam.Checked = MyHonorarberechnung.BesondereLeistungenNebenkostenwirksam
                .txtZwischensumme.Text = Format(MyHonorarberechnung.Zwischensumme, "#,##0.00") & w
                .lblNebenkosten.Text = "Nebenkosten auf : " & Format(MyHonorarberechnung.NebenkostenBasis, "#,##0.00") & w
                Schreiben(.txtNebenkostensatz, Format(MyHonorarberechnung.Nebenkostensatz, "#,##0.00 %"))
                .txtNebenkosten.Text = Format(MyHonorarberechnung.Nebenkosten, "#,##0.00") & w
                .txtNettohonorar.Text = Format(MyHonorarberechnung.Nettohonorar, "#,##0.00") & w
                Schreiben(.txtMehrwertsteuersatz, Format(MyHonorarberechnung.Mehrwertsteuersatz, "#,##0.00 %"))
                .txtMehrwertsteuer.Text = Format(MyHonorarberechnung.Mehrwertsteuer, "#,##0.00") & w
                .txtBruttohonorar.Text = Format(MyHonorarberechnung.Bruttohonorar, "#,##0.00") & w

                Dim netto As Double = MyHonorarberechnung.Nettohonorar
                ' Change since cmdReset last set BarometerBasis, e.g. 52,000 against a basis of
                ' 50,000 shows 2,000.
                .txtBarometer.Text = Format(netto - BarometerBasis, "#,##0.00") & w
                ' Each label shows how much the Nettohonorar grows if the input rises by 10, 100,
                ' 1,000 or 10,000 in the shown unit, e.g. 50,400 at +1,000 against 50,000 shows
                ' 400.
                .lblDifferenz01.Text = Format(NettohonorarBei(10) - netto, "#,##0.00") & w
                .lblDifferenz02.Text = Format(NettohonorarBei(100) - netto, "#,##0.00") & w
                .lblDifferenz03.Text = Format(NettohonorarBei(1000) - netto, "#,##0.00") & w
                .lblDifferenz04.Text = Format(NettohonorarBei(10000) - netto, "#,##0.00") & w

                Dim methode As Short = tafel.FortschreibungGewaehlt
                .mnuLineareExtrapolation.Checked = methode = 1
                .mnuRifT.Checked = methode = 2
                ' Methods 3 and 4 both check the AHO entry; its two sub-entries appear only for
                ' tables with AHOisIorH.
                .MnuAHO.Checked = methode = 3 Or methode = 4
                .MnuAHOi.Checked = methode = 3
                .MnuAHOh.Checked = methode = 4
                .mnuHIV.Checked = methode = 5
                .MnuAHOi.Visible = tafel.AHOisIorH
                .MnuAHOh.Visible = tafel.AHOisIorH
                .tsslLinExPol.Image = If(methode = 1, My.Resources.checkok, Nothing)
                .tsslRifT.Image = If(methode = 2, My.Resources.checkok, Nothing)
                .tsslAHO.Image = If(methode = 3 Or methode = 4, My.Resources.checkok, Nothing)
                .tsstHIVKom.Image = If(methode = 5, My.Resources.checkok, Nothing)
                .tsslLinExPol.Enabled = methode = 1
                .tsslRifT.Enabled = methode = 2
                .tsslAHO.Enabled = methode = 3 Or methode = 4
                .tsstHIVKom.Enabled = methode = 5

                For Each teil As RechnerTeilform In Teilformen
                    ' Collapsed panels are collapsed again so their summaries show the new values;
                    ' before Starten sets DarstellungsFaktor they are skipped.
                    If Not teil.Eingeblendet AndAlso teil.DarstellungsFaktor > 0 Then teil.Ausblenden(teil.Index, DoRisize)
                Next
            End With
        Finally
            ' Cleared in Finally so that an exception during drawing does not block every later
            ' Einlesen and ReDraw.
            Zeichnet = False
        End Try
    End Sub

End Class
