' Menu handlers that switch the fee-table edition code (AusgabeGewaehlt) and the extrapolation
' code (FortschreibungGewaehlt), then redraw the calculator form. Each edition handler saves the
' old code and table index, returns if its own code is already active, and otherwise clears and
' reloads the table list. It then refills the paragraph combobox from that list and the rate
' combobox with eight fixed names. Finally it translates the old table index into a position in
' the new combobox through a Select Case keyed on the old edition, and redraws. Codes 4, 5 and 6
' share Load_2002, while codes 8 and 9 share Load_2013; the extrapolation handlers only store a
' code and redraw.
Imports HoaiLib

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches to edition code 9. 2021 uses the 2013 tables: coming from 2013 nothing moves,
    ''' from any other edition the 2013 switch carries the table over.
    ''' </summary>
    Private Sub Mnu2021_Click(sender As Object, e As EventArgs) Handles mnu2021.Click
        ' When code 9 is already active, the handler leaves tables, selection and display
        ' untouched and does not redraw.
        If (MyHonorarberechnung.AusgabeGewaehlt = 9) Then Return
        ' From any code other than 8, the 2013 handler runs first with the same sender and event
        ' arguments. It reloads the 2013 tables, sets code 8, maps the old table to its 2013
        ' position and redraws once. Coming from 8, the loaded tables already fit, so this call is
        ' skipped.
        If (MyHonorarberechnung.AusgabeGewaehlt <> 8) Then Mnu2013_Click(sender, e)
        ' This must come after the 2013 call, because that call leaves code 8 behind and only the
        ' last write decides the edition. For example, from 2009 the code goes 7, then 8, then 9.
        MyHonorarberechnung.AusgabeGewaehlt = 9
        ' Coming from an edition other than 2013, this is the second redraw; the first ran inside
        ' the 2013 handler while the code was still 8.
        MyRechnerForm.ReDraw(False)
    End Sub
    Private Sub Mnu2013_Click(sender As Object, e As EventArgs) Handles mnu2013.Click
        ' The old edition, table index and sub flag are read before anything is reloaded. The
        ' edition code is overwritten below, and the whole mapping further down is keyed on these
        ' saved values.
        Dim old_HOAI_Ausgabe As Short = MyHonorarberechnung.AusgabeGewaehlt
        ' CShort throws an OverflowException when the index lies outside the Short range. Within
        ' range, indices 1 to 19 are mapped below for old codes 4 to 6, and 1 to 18 for code 7.
        Dim old_Tafelindex As Short = CShort(MyHonorartafel.Tafelindex)
        ' This flag is read only for old table 19 (codes 4 to 6) and old table 18 (code 7), where
        ' it picks between the neighbouring 2013 positions 18 and 19.
        Dim old_LeistungsbildSub As Boolean = MyHonorartafel.LeistungsbildSub
        ' Code 8 already holds the 2013 tables, so nothing is reloaded and no redraw happens. Code
        ' 9 passes this check, so the same tables are loaded again.
        If (MyHonorarberechnung.AusgabeGewaehlt = 8) Then Return
        ' The list is emptied before loading so the 2013 tables are not appended to the previous
        ' edition's tables. The paragraph combobox below is filled from exactly this list.
        MyHonorarberechnung.Honorartafeln.Clear()
        'Laden der 2013-Tafeln
        MyHonorarberechnung.Load_2013()
        ' The new code is written only after the load; the previous one survives in
        ' old_HOAI_Ausgabe for the mapping below.
        MyHonorarberechnung.AusgabeGewaehlt = 8

        'Combobox füllen
        cbxParargraph.Items.Clear()
        ' Combobox positions follow the order of the loaded tables one to one, so position n below
        ' means the n-th 2013 table counted from 0. Filling must precede every SelectedIndex
        ' assignment, because a ComboBox rejects an index at or beyond its item count.
        For Each tafel As Honorartafel In MyHonorarberechnung.Honorartafeln
            cbxParargraph.Items.Add(tafel.Paragraph)
        Next

        'honorarsatz füllen
        cbxhonorarsatz.Items.Clear()
        ' The eight rate names are rebuilt in a fixed order, giving positions 0 (Mindestsatz) to 7
        ' (Benutzerdefiniert). Every edition handler in this file uses the same order. The list is
        ' refilled, but no rate is selected here.
        cbxhonorarsatz.Items.Add("Mindestsatz")
        cbxhonorarsatz.Items.Add("Viertelsatz")
        cbxhonorarsatz.Items.Add("Drittelsatz")
        cbxhonorarsatz.Items.Add("Mittelsatz")
        cbxhonorarsatz.Items.Add("Zweidrittelsatz")
        cbxhonorarsatz.Items.Add("Dreiviertelsatz")
        cbxhonorarsatz.Items.Add("Höchstsatz")
        cbxhonorarsatz.Items.Add("Benutzerdefiniert")

        'Initialisierung der Combobox
        Select Case old_HOAI_Ausgabe
            ' The three older codes share one table set, so one mapping serves all of them. For
            ' example, old table 9 becomes position 13 and old table 10 becomes position 6.
            Case 4, 5, 6    ' 1991, 1996, 2002
                ' Position 0 is reached from both old table 3 and old table 4, and position 5 is
                ' never chosen from this branch.
                Select Case old_Tafelindex
                    Case 1 '§15
                        cbxParargraph.SelectedIndex = 7
                    Case 2 '§16
                        cbxParargraph.SelectedIndex = 8
                    Case 3 '§17 Wertermittlungen entfallen,
                        ' The message box blocks until the user closes it. Then position 0 is
                        ' selected as a replacement, the same position that old table 4 gets.
                        MsgBox("Wertermittlungen sind in der HOAI 2013 nicht mehr enthalten. Bitte wählen Sie eine andere Honorartafel", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 0
                    Case 4 '§ 34, jetzt §33 Gebäude- und Innenraumplanung
                        cbxParargraph.SelectedIndex = 0
                    Case 5 '§ 35,  Freianlagenplanung
                        cbxParargraph.SelectedIndex = 1
                    Case 6 ' § Ingeniurbauwerke und Verkehrsanlagen
                        cbxParargraph.SelectedIndex = 2
                    Case 7 '§ 67, Tragwerksplanung
                        cbxParargraph.SelectedIndex = 3
                    Case 8 '§ 82, Technische Ausrüstung
                        cbxParargraph.SelectedIndex = 4
                    Case 9 '§ 45 Örtliche Bauüberwachung
                        cbxParargraph.SelectedIndex = 13
                    Case 10 '§ 48 Flächennutzungsplan
                        cbxParargraph.SelectedIndex = 6
                    Case 11 '§ 50 Bauleitplanung
                        cbxParargraph.SelectedIndex = 9
                    Case 12 '§ 52 Landschaftsplanung
                        cbxParargraph.SelectedIndex = 10
                    Case 13 '§ 56 Landschaftspflegerischer Begleitplan
                        cbxParargraph.SelectedIndex = 11
                    Case 14 '§ 57 Umweltverträglichkeitsstudien
                        cbxParargraph.SelectedIndex = 12
                    Case 15 '§ 39 Objektplanung Ingenieurbauwerke
                        cbxParargraph.SelectedIndex = 14
                    Case 16 '§ 40 Objektplanung Anlagen zur Versorgung mit Wasser (ohne Wasserbehandlung…   '2013 § 40 Verkehrsanlagen
                        cbxParargraph.SelectedIndex = 15
                    Case 17 '§ 77 Anlagen zur Gewinnung von Trinkwasser, zur Wasserbehandlung von Abwasser, ohne Klärtechnik
                        cbxParargraph.SelectedIndex = 16
                    Case 18 '§ 76 zur Abwasserbehandlung und Regenwasserbehandlung sowie Klärtechnik …..
                        cbxParargraph.SelectedIndex = 17
                    Case 19 '§ 55 Landschaftsrahmenplanung"
                        ' One old table splits into two 2013 positions. A false sub flag gives 18
                        ' and a true one gives 19.
                        If (Not old_LeistungsbildSub) Then
                            cbxParargraph.SelectedIndex = 18
                        Else
                            cbxParargraph.SelectedIndex = 19
                        End If
                    ' An old index outside 1 to 19 shows an error message and falls back to
                    ' position 1 instead of leaving the selection unset.
                    Case Else
                        MsgBox("Fehler in Mnu2013 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 1
                End Select
            ' From 2009, indices 1 to 5 map to positions 0 to 4, while 6 to 17 keep their number.
            ' Position 5 is therefore never chosen here. For example, table 6 goes to position 6
            ' and table 2 to position 1.
            Case 7    '2009
                Select Case old_Tafelindex
                    Case 1
                        cbxParargraph.SelectedIndex = 0
                    Case 2
                        cbxParargraph.SelectedIndex = 1
                    Case 3
                        cbxParargraph.SelectedIndex = 2
                    Case 4
                        cbxParargraph.SelectedIndex = 3
                    Case 5
                        cbxParargraph.SelectedIndex = 4
                    Case 6
                        cbxParargraph.SelectedIndex = 6
                    Case 7
                        cbxParargraph.SelectedIndex = 7
                    Case 8
                        cbxParargraph.SelectedIndex = 8
                    Case 9
                        cbxParargraph.SelectedIndex = 9
                    Case 10
                        cbxParargraph.SelectedIndex = 10
                    Case 11
                        cbxParargraph.SelectedIndex = 11
                    Case 12
                        cbxParargraph.SelectedIndex = 12
                    Case 13
                        cbxParargraph.SelectedIndex = 13
                    Case 14
                        cbxParargraph.SelectedIndex = 14
                    Case 15
                        cbxParargraph.SelectedIndex = 15
                    Case 16
                        cbxParargraph.SelectedIndex = 16
                    Case 17
                        cbxParargraph.SelectedIndex = 17
                    Case 18
                        ' As in the older branch, the last mapped table uses the saved sub flag to
                        ' choose between positions 18 and 19.
                        If (Not old_LeistungsbildSub) Then
                            cbxParargraph.SelectedIndex = 18
                        Else
                            cbxParargraph.SelectedIndex = 19
                        End If
                    ' Index 0 and any index above 18 end here, with a message and position 1.
                    Case Else
                        MsgBox("Fehler in Mnu2013 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 1
                End Select
            ' Code 8 never reaches this point, because the handler returns early for it. For code
            ' 9 nothing is selected here; the redraw keeps the table at its position in the same tables.
            Case 8, 9
        End Select

        ' This redraw runs on every path past the early return, including the empty 8/9 branch and
        ' the fallback cases.
        MyRechnerForm.ReDraw(False)
    End Sub
    Private Sub Mnu2009_Click(sender As Object, e As EventArgs) Handles mnu2009.Click
        ' The old code is saved before the new one overwrites it below. No sub flag is read,
        ' because this handler sets the sub options directly where two old tables share one
        ' position.
        Dim old_HOAI_Ausgabe As Short = MyHonorarberechnung.AusgabeGewaehlt
        Dim old_Tafelindex As Short = CShort(MyHonorartafel.Tafelindex)
        ' Code 7 means 2009 is already active, so the handler returns without reloading or
        ' redrawing.
        If (MyHonorarberechnung.AusgabeGewaehlt = 7) Then Return
        ' Emptying first keeps the previous edition's tables out of the list that Load_2009 fills
        ' and the combobox is built from.
        MyHonorarberechnung.Honorartafeln.Clear()
        'Laden der 2009-Tafeln
        MyHonorarberechnung.Load_2009()
        MyHonorarberechnung.AusgabeGewaehlt = 7

        'Combobox füllen
        cbxParargraph.Items.Clear()
        ' Each combobox position corresponds to the 2009 table at the same place in the list,
        ' which is what the numbers in the mapping below refer to.
        For Each tafel As Honorartafel In MyHonorarberechnung.Honorartafeln
            cbxParargraph.Items.Add(tafel.Paragraph)
        Next

        'honorarsatz füllen
        cbxhonorarsatz.Items.Clear()
        ' These are the same eight rate names in the same order as in the other edition handlers,
        ' so a rate position means the same name whatever the edition.
        cbxhonorarsatz.Items.Add("Mindestsatz")
        cbxhonorarsatz.Items.Add("Viertelsatz")
        cbxhonorarsatz.Items.Add("Drittelsatz")
        cbxhonorarsatz.Items.Add("Mittelsatz")
        cbxhonorarsatz.Items.Add("Zweidrittelsatz")
        cbxhonorarsatz.Items.Add("Dreiviertelsatz")
        cbxhonorarsatz.Items.Add("Höchstsatz")
        cbxhonorarsatz.Items.Add("Benutzerdefiniert")

        'Initialisierung der Combobox
        Select Case old_HOAI_Ausgabe
            ' Here 19 old tables fold into the 18 positions 0 to 17, because old tables 1 and 3
            ' both end at position 6. For example, old table 11 becomes position 8 and old table 9
            ' becomes position 12.
            Case 4, 5, 6 '1991, 1996, 2002'Leistungsbildsubtypen entfallen bei 15ff. ÖPB entfallen hier....fange bei 2002 neu mit 1 an!
                Select Case old_Tafelindex
                    Case 1 '§15
                        cbxParargraph.SelectedIndex = 6
                    Case 2 '§16
                        cbxParargraph.SelectedIndex = 7
                    Case 3 '§17 Wertermittlungen entfallen
                        ' After the message, position 6 is selected, the same position that old
                        ' table 1 gets.
                        MsgBox("Wertermittlungen sind in der HOAI 2013 nicht mehr enthalten. Bitte wählen Sie eine andere Honorartafel", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 6
                    Case 4 '§ 34, jetzt §33 Gebäude- und Innenraumplanung
                        cbxParargraph.SelectedIndex = 0
                    Case 5 '§ 35,  Freianlagenplanung
                        cbxParargraph.SelectedIndex = 1
                    Case 6 ' § Ingeniurbauwerke und Verkehrsanlagen
                        cbxParargraph.SelectedIndex = 2
                    Case 7 '§ 67, Tragwerksplanung
                        cbxParargraph.SelectedIndex = 3
                    Case 8 '§ 82, Technische Ausrüstung
                        cbxParargraph.SelectedIndex = 4
                    Case 9 '§ 45 Örtliche Bauüberwachung
                        cbxParargraph.SelectedIndex = 12
                    Case 10 '§ 48 Flächennutzungsplan
                        cbxParargraph.SelectedIndex = 5
                    Case 11 '§ 50 Bauleitplanung
                        cbxParargraph.SelectedIndex = 8
                    Case 12 '§ 52 Landschaftsplanung
                        cbxParargraph.SelectedIndex = 9
                    Case 13 '§ 56 Landschaftspflegerischer Begleitplan
                        cbxParargraph.SelectedIndex = 10
                    Case 14 '§57 Umweltverträglichkeitsstudien
                        cbxParargraph.SelectedIndex = 11
                    Case 15 '§ 39 Objektplanung Ingenieurbauwerke
                        cbxParargraph.SelectedIndex = 13
                    Case 16 '§ 40 Objektplanung Verkehrsanlagen
                        cbxParargraph.SelectedIndex = 14
                    Case 17 '§ 77 Anlagen zur Gewinnung von Trinkwasser, zur Wasserbehandlung von Abwasser, ohne Klärtechnik
                        cbxParargraph.SelectedIndex = 15
                    Case 18 '§ 76 zur Abwasserbehandlung und Regenwasserbehandlung sowie Klärtechnik
                        cbxParargraph.SelectedIndex = 16
                    Case 19 '§ 55 Landschaftsrahmenplanung"
                        ' Old table 19 maps to position 17 without looking at any sub flag.
                        cbxParargraph.SelectedIndex = 17
                    Case Else
                        MsgBox("Fehler in Mnu2009 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 1
                End Select
            ' Codes 4 to 6 take the first branch and 7 returns early. Any other code matches no
            ' branch and the redraw keeps the table at its old position.
            Case 8, 9   '2009, 2013
                ' From 2013 or 2021, the 20 old tables fold into 18 positions. Tables 1 to 5 keep
                ' positions 0 to 4, while tables 7 to 18 shift down by two; for example, table 10
                ' becomes position 8. Pairs that share a position are told apart by the sub
                ' options.
                Select Case old_Tafelindex
                    Case 1 ' § 31
                        cbxParargraph.SelectedIndex = 0
                    Case 2 ' § 33
                        cbxParargraph.SelectedIndex = 1
                    Case 3 '§ 35 --> Wertermittlungen entfallen,
                        cbxParargraph.SelectedIndex = 2
                    Case 4 ' § 43, '2013 § 34
                        cbxParargraph.SelectedIndex = 3
                    Case 5
                        cbxParargraph.SelectedIndex = 4
                    Case 6 ' § 51 (3)-(5) '2013 § 34 Absatz 4-6
                        ' Old table 6 joins old table 3 at position 2, and the second sub option
                        ' is checked to mark it. Table 3 leaves the sub options as they were.
                        cbxParargraph.SelectedIndex = 2
                        optLeistungsbildSub2.Checked = True
                    Case 7
                        cbxParargraph.SelectedIndex = 5
                    Case 8
                        cbxParargraph.SelectedIndex = 6
                    Case 9 '2013 § 36
                        cbxParargraph.SelectedIndex = 7
                    Case 10
                        cbxParargraph.SelectedIndex = 8
                    Case 11
                        cbxParargraph.SelectedIndex = 9
                    Case 12
                        cbxParargraph.SelectedIndex = 10
                    Case 13
                        cbxParargraph.SelectedIndex = 11
                    Case 14
                        cbxParargraph.SelectedIndex = 12
                    Case 15
                        cbxParargraph.SelectedIndex = 13
                    Case 16
                        cbxParargraph.SelectedIndex = 14
                    Case 17
                        cbxParargraph.SelectedIndex = 15
                    Case 18
                        cbxParargraph.SelectedIndex = 16
                    Case 19
                        cbxParargraph.SelectedIndex = 17
                        ' Tables 19 and 20 share position 17; the first or second sub option
                        ' records which of them it was.
                        optLeistungsbildSub1.Checked = True
                    Case 20
                        cbxParargraph.SelectedIndex = 17
                        optLeistungsbildSub2.Checked = True
                    Case Else
                        ' An old index outside 1 to 20 shows the message and selects position 1.
                        MsgBox("Fehler in Mnu2009 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 1
                End Select
        End Select

        ' The redraw picks up the new code 7, the refilled lists and whatever selection the
        ' branches above made.
        MyRechnerForm.ReDraw(False)
    End Sub
    Private Sub Mnu2002_Click(sender As Object, e As EventArgs) Handles mnu2002.Click
        ' The old code is kept for the mapping below, because the code itself is set to 6 after
        ' the load.
        Dim old_HOAI_Ausgabe As Short = MyHonorarberechnung.AusgabeGewaehlt
        Dim old_Tafelindex As Short = CShort(MyHonorartafel.Tafelindex)
        ' With 2002 already active, nothing is reloaded and nothing is redrawn.
        If (MyHonorarberechnung.AusgabeGewaehlt = 6) Then Return
        MyHonorarberechnung.Honorartafeln.Clear()
        'Laden der 2002-Tafeln
        MyHonorarberechnung.Load_2002()
        MyHonorarberechnung.AusgabeGewaehlt = 6

        'Combobox füllen
        cbxParargraph.Items.Clear()
        For Each tafel As Honorartafel In MyHonorarberechnung.Honorartafeln
            cbxParargraph.Items.Add(tafel.Paragraph)
        Next

        'honorarsatz füllen
        cbxhonorarsatz.Items.Clear()
        cbxhonorarsatz.Items.Add("Mindestsatz")
        cbxhonorarsatz.Items.Add("Viertelsatz")
        cbxhonorarsatz.Items.Add("Drittelsatz")
        cbxhonorarsatz.Items.Add("Mittelsatz")
        cbxhonorarsatz.Items.Add("Zweidrittelsatz")
        cbxhonorarsatz.Items.Add("Dreiviertelsatz")
        cbxhonorarsatz.Items.Add("Höchstsatz")
        cbxhonorarsatz.Items.Add("Benutzerdefiniert")

        'Initialisierung der Combobox
        Select Case old_HOAI_Ausgabe
            ' Switching among 1991, 1996 and 2002 reloads the same tables but sets no index. After
            ' the Clear above, the redraw selects the table at its old position again.
            Case 4, 5, 6    '1991, 1996 2002
            ' From 2009, the order changes. Tables 7 and 8 go to positions 0 and 1, tables 1 to 5
            ' to positions 3 to 7, table 13 to 8 and table 6 to 9. Tables 9 to 12 go to 10 to 13,
            ' and tables 14 to 18 keep their number. For example, table 4 lands on position 6.
            Case 7  ' 2009' Leistungsbilder entfallen 27.03.2018        'Leistungsbildsubtypen entfallen bei 15ff. ÖPB entfallen hier....fange bei 2002 neu mit 1 an!'2013-Leistungsbildsubtypen 20ff.
                Select Case old_Tafelindex
                    Case 1 '§16
                        cbxParargraph.SelectedIndex = 3
                    Case 2 '§ 17
                        cbxParargraph.SelectedIndex = 4
                    Case 3 ' § 17A
                        cbxParargraph.SelectedIndex = 5
                    Case 4 '§ 18, HOAI 2013 § 16, Gebäude und Innenräume
                        cbxParargraph.SelectedIndex = 6
                    Case 5 '§ 19, HOAI 2013 § 17, Freianlagen
                        cbxParargraph.SelectedIndex = 7
                    Case 6 '§ 20, HOAI 2013 § 18, Verkehrsanl. Ingenieurbauten
                        cbxParargraph.SelectedIndex = 9
                    Case 7 '§ 21
                        cbxParargraph.SelectedIndex = 0
                    Case 8 ' § 22
                        cbxParargraph.SelectedIndex = 1
                    Case 9 '§ 48, HOAI 2013 ohne Baukostenermittlung
                        cbxParargraph.SelectedIndex = 10
                    Case 10 '§50
                        cbxParargraph.SelectedIndex = 11
                    Case 11 '§52
                        cbxParargraph.SelectedIndex = 12
                    Case 12 '§56
                        cbxParargraph.SelectedIndex = 13
                    Case 13 ' §57
                        ' Old table 13 is the only one that reaches position 8, and no old table
                        ' reaches position 2.
                        cbxParargraph.SelectedIndex = 8 ' §57, jetzt §46: zurückgestuft auf Stufe 5
                    Case 14  ' §73
                        cbxParargraph.SelectedIndex = 14   '§73, HOAI 2013 § 54
                    Case 15 ' § 74
                        cbxParargraph.SelectedIndex = 15   ' 2009 § 77
                    Case 16 ' § 82
                        cbxParargraph.SelectedIndex = 16   ' 2009 § 83
                    Case 17 ' § 88, HOAI 2013 § 68
                        cbxParargraph.SelectedIndex = 17   '2009 § 89
                    Case 18 ' § 94, HOAI 2013 § 74
                        cbxParargraph.SelectedIndex = 18   ' 2009 § 95
                    Case Else
                        MsgBox("Fehler in Mnu2002 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 1
                End Select
            ' From 2013 or 2021, tables 8 and 9 go to positions 0 and 1, tables 1 to 5 to 3 to 7,
            ' table 7 to 9 and table 14 to 8. Tables 15 to 19 shift down by one to 14 to 18.
            ' Position 2 is never chosen here either.
            Case 8, 9
                Select Case old_Tafelindex
                    Case 1 ' § 31
                        cbxParargraph.SelectedIndex = 3
                    Case 2 ' § 33
                        cbxParargraph.SelectedIndex = 4
                    Case 3 '§ 35 --> Wertermittlungen entfallen,
                        cbxParargraph.SelectedIndex = 5
                    Case 4 ' § 43, '2013 § 34
                        cbxParargraph.SelectedIndex = 6
                    Case 5
                        cbxParargraph.SelectedIndex = 7
                    Case 6 ' § 51 (3)-(5) '2013 § 34 Absatz 4-6
                        ' Old table 6 joins old table 3 at position 5, and the checked second sub
                        ' option marks it.
                        cbxParargraph.SelectedIndex = 5
                        optLeistungsbildSub2.Checked = True
                    Case 7
                        cbxParargraph.SelectedIndex = 9
                    Case 8
                        cbxParargraph.SelectedIndex = 0
                    Case 9 '2013 § 36
                        cbxParargraph.SelectedIndex = 1
                    Case 10
                        cbxParargraph.SelectedIndex = 10
                    Case 11
                        cbxParargraph.SelectedIndex = 11
                    Case 12
                        cbxParargraph.SelectedIndex = 12
                    Case 13
                        cbxParargraph.SelectedIndex = 13
                    Case 14
                        cbxParargraph.SelectedIndex = 8
                    Case 15
                        cbxParargraph.SelectedIndex = 14
                    Case 16
                        cbxParargraph.SelectedIndex = 15
                    Case 17
                        cbxParargraph.SelectedIndex = 16
                    Case 18
                        cbxParargraph.SelectedIndex = 17
                    Case 19
                        ' Tables 19 and 20 both land on position 18, told apart by the first or
                        ' second sub option.
                        cbxParargraph.SelectedIndex = 18
                        optLeistungsbildSub1.Checked = True
                    Case 20
                        cbxParargraph.SelectedIndex = 18  ' ÖPB entfallen hier....eigtl 18
                        optLeistungsbildSub2.Checked = True
                    Case Else
                        ' Any old index outside 1 to 20 gets the message and position 1.
                        MsgBox("Fehler in Mnu2002 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 1
                End Select
        End Select

        ' Coming from codes 4 or 5, the empty branch selects nothing, so this redraw runs with
        ' whatever selection the combobox holds after being refilled.
        MyRechnerForm.ReDraw(False)
    End Sub
    Private Sub Mnu1996_Click(sender As Object, e As EventArgs) Handles mnu1996.Click
        ' Both values are read before the reload and before the code is changed to 5.
        Dim old_HOAI_Ausgabe As Short = MyHonorarberechnung.AusgabeGewaehlt
        Dim old_Tafelindex As Short = CShort(MyHonorartafel.Tafelindex)
        ' Coming from 1991 or 2002, this check passes and the identical tables are loaded again.
        ' The empty branch below sets no index; the redraw keeps the table at its position.
        If (MyHonorarberechnung.AusgabeGewaehlt = 5) Then Return
        ' The list is emptied so the reload does not append the 1996 tables to those already
        ' loaded.
        MyHonorarberechnung.Honorartafeln.Clear()
        'Laden der 1996-Tafeln  (identisch mit 2002)
        MyHonorarberechnung.Load_2002()
        ' Code 5 is set even though the tables are those of code 6; the other handlers treat codes
        ' 4, 5 and 6 alike in their first branch.
        MyHonorarberechnung.AusgabeGewaehlt = 5

        'Combobox füllen
        cbxParargraph.Items.Clear()
        ' After this loop the combobox holds the same entries as under 1991 or 2002.
        For Each tafel As Honorartafel In MyHonorarberechnung.Honorartafeln
            cbxParargraph.Items.Add(tafel.Paragraph)
        Next

        'honorarsatz füllen
        cbxhonorarsatz.Items.Clear()
        ' The same eight rate names are rebuilt, keeping rate positions 0 to 7 identical across
        ' editions.
        cbxhonorarsatz.Items.Add("Mindestsatz")
        cbxhonorarsatz.Items.Add("Viertelsatz")
        cbxhonorarsatz.Items.Add("Drittelsatz")
        cbxhonorarsatz.Items.Add("Mittelsatz")
        cbxhonorarsatz.Items.Add("Zweidrittelsatz")
        cbxhonorarsatz.Items.Add("Dreiviertelsatz")
        cbxhonorarsatz.Items.Add("Höchstsatz")
        cbxhonorarsatz.Items.Add("Benutzerdefiniert")

        'Initialisierung der Combobox
        Select Case old_HOAI_Ausgabe
            Case 4, 5, 6    '1991, 1996 2002
            ' This mapping matches the one in the 2002 handler position for position, because both
            ' handlers load the same tables. For example, table 13 goes to position 8 and table 6
            ' to position 9.
            Case 7   'Leistungsbilder entfallen 27.03.2018     'Leistungsbildsubtypen entfallen bei 15ff. ÖPB entfallen hier....fange bei 2002 neu mit 1 an!'2013-Leistungsbildsubtypen 20ff.
                Select Case old_Tafelindex
                    Case 1 '§16
                        cbxParargraph.SelectedIndex = 3
                    Case 2 '§ 17
                        cbxParargraph.SelectedIndex = 4
                    Case 3 ' § 17A
                        cbxParargraph.SelectedIndex = 5
                    Case 4 '§ 18, HOAI 2013 § 16, Gebäude und Innenräume
                        cbxParargraph.SelectedIndex = 6
                    Case 5 '§ 19, HOAI 2013 § 17, Freianlagen
                        cbxParargraph.SelectedIndex = 7
                    Case 6 '§ 20, HOAI 2013 § 18, Verkehrsanl. Ingenieurbauten
                        cbxParargraph.SelectedIndex = 9
                    Case 7 '§ 21
                        cbxParargraph.SelectedIndex = 0
                    Case 8 ' § 22
                        cbxParargraph.SelectedIndex = 1
                    Case 9 '§ 48, HOAI 2013 ohne Baukostenermittlung
                        cbxParargraph.SelectedIndex = 10
                    Case 10 '§50
                        cbxParargraph.SelectedIndex = 11
                    Case 11 '§52
                        cbxParargraph.SelectedIndex = 12
                    Case 12 '§56
                        cbxParargraph.SelectedIndex = 13
                    Case 13 ' §57
                        cbxParargraph.SelectedIndex = 8 ' §57, jetzt §46: zurückgestufdt auf Stufe 5
                    Case 14 ' §73
                        cbxParargraph.SelectedIndex = 14   '§74, HOAI 2013 § 54
                    Case 15 ' § 74
                        cbxParargraph.SelectedIndex = 15   ' 2009 § 77
                    Case 16 ' § 82
                        cbxParargraph.SelectedIndex = 16   ' 2009 § 83
                    Case 17 ' § 88, HOAI 2013 § 68
                        cbxParargraph.SelectedIndex = 17   '2009 § 89
                    Case 18 ' § 94, HOAI 2013 § 74
                        cbxParargraph.SelectedIndex = 18   ' 2009 § 95
                    Case Else
                        MsgBox("Fehler in Mnu1996 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 1
                End Select
            Case 8, 9
                ' From 2013 or 2021, the same mapping as in the 2002 handler applies. For example,
                ' table 7 goes to position 9 and table 14 to position 8.
                Select Case old_Tafelindex
                    Case 1 ' § 31
                        cbxParargraph.SelectedIndex = 3
                    Case 2 ' § 33
                        cbxParargraph.SelectedIndex = 4
                    Case 3 '§ 35 --> Wertermittlungen entfallen,
                        cbxParargraph.SelectedIndex = 5
                    Case 4 ' § 43, '2013 § 34
                        cbxParargraph.SelectedIndex = 6
                    Case 5
                        cbxParargraph.SelectedIndex = 7
                    Case 6 ' § 51 (3)-(5) '2013 § 34 Absatz 4-6
                        ' Old table 6 shares position 5 with table 3. The second radio button
                        ' marks the sub variant.
                        cbxParargraph.SelectedIndex = 5
                        optLeistungsbildSub2.Checked = True
                    Case 7
                        cbxParargraph.SelectedIndex = 9
                    Case 8
                        cbxParargraph.SelectedIndex = 0
                    Case 9 '2013 § 36
                        cbxParargraph.SelectedIndex = 1
                    Case 10
                        cbxParargraph.SelectedIndex = 10
                    Case 11
                        cbxParargraph.SelectedIndex = 11
                    Case 12
                        cbxParargraph.SelectedIndex = 12
                    Case 13
                        cbxParargraph.SelectedIndex = 13
                    Case 14
                        cbxParargraph.SelectedIndex = 8
                    Case 15
                        cbxParargraph.SelectedIndex = 14
                    Case 16
                        cbxParargraph.SelectedIndex = 15
                    Case 17
                        cbxParargraph.SelectedIndex = 16
                    Case 18
                        cbxParargraph.SelectedIndex = 17
                    Case 19
                        ' Old table 19 takes position 18 and checks the first sub option, while
                        ' table 20 below takes the same position with the second.
                        cbxParargraph.SelectedIndex = 18
                        optLeistungsbildSub1.Checked = True
                    Case 20
                        cbxParargraph.SelectedIndex = 18   ' ÖPB entfallen hier....eigtl 18
                        optLeistungsbildSub2.Checked = True
                    Case Else
                        ' Any old index outside 1 to 20 gets the message and position 1.
                        MsgBox("Fehler in Mnu1996 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 1
                End Select
        End Select


        ' The redraw runs after the code has become 5 and the branch above has selected a table,
        ' or has left the selection alone.
        MyRechnerForm.ReDraw(False)
    End Sub
    Private Sub Mnu1991_Click(sender As Object, e As EventArgs) Handles mnu1991.Click

        ' The saved code decides the branch below; the table index is read even when the handler
        ' returns right afterwards.
        Dim old_HOAI_Ausgabe As Short = MyHonorarberechnung.AusgabeGewaehlt
        Dim old_Tafelindex As Short = CShort(MyHonorartafel.Tafelindex)
        ' Code 4 is 1991; when it is already active, the handler leaves everything as it is.
        If (MyHonorarberechnung.AusgabeGewaehlt = 4) Then Return
        MyHonorarberechnung.Honorartafeln.Clear()
        'Laden der 1991-Tafeln (identisch mit 2002)
        MyHonorarberechnung.Load_2002()
        ' The code must change before the redraw so the calculation runs under 1991.
        MyHonorarberechnung.AusgabeGewaehlt = 4

        'Combobox füllen
        cbxParargraph.Items.Clear()
        ' Positions in the combobox match the order of the loaded tables, which the mapping below
        ' relies on.
        For Each tafel As Honorartafel In MyHonorarberechnung.Honorartafeln
            cbxParargraph.Items.Add(tafel.Paragraph)
        Next

        'honorarsatz füllen
        cbxhonorarsatz.Items.Clear()
        ' The same eight rate names are rebuilt here, in the order used by every edition handler.
        cbxhonorarsatz.Items.Add("Mindestsatz")
        cbxhonorarsatz.Items.Add("Viertelsatz")
        cbxhonorarsatz.Items.Add("Drittelsatz")
        cbxhonorarsatz.Items.Add("Mittelsatz")
        cbxhonorarsatz.Items.Add("Zweidrittelsatz")
        cbxhonorarsatz.Items.Add("Dreiviertelsatz")
        cbxhonorarsatz.Items.Add("Höchstsatz")
        cbxhonorarsatz.Items.Add("Benutzerdefiniert")

        'Initialisierung der Combobox
        Select Case old_HOAI_Ausgabe
            ' Coming from 1996 or 2002, the tables reloaded are identical, and no position is
            ' selected here.
            Case 4, 5, 6    '1991, 1996 2002
            ' This mapping is the same as in the 1996 and 2002 handlers. For example, old table 7
            ' becomes position 0 and old table 1 becomes position 3.
            Case 7  '2009  'Leistungsbilder entfallen 27.03.2018    'Leistungsbildsubtypen entfallen bei 15ff. ÖPB entfallen hier....fange bei 2002 neu mit 1 an!'2013-Leistungsbildsubtypen 20ff.
                Select Case old_Tafelindex
                    Case 1 '§16
                        cbxParargraph.SelectedIndex = 3
                    Case 2 '§ 17
                        cbxParargraph.SelectedIndex = 4
                    Case 3 ' § 17A
                        cbxParargraph.SelectedIndex = 5
                    Case 4 '§ 18, HOAI 2013 § 16, Gebäude und Innenräume
                        cbxParargraph.SelectedIndex = 6
                    Case 5 '§ 19, HOAI 2013 § 17, Freianlagen
                        cbxParargraph.SelectedIndex = 7
                    Case 6 '§ 20, HOAI 2013 § 18, Verkehrsanl. Ingenieurbauten
                        cbxParargraph.SelectedIndex = 9
                    Case 7 '§ 21
                        cbxParargraph.SelectedIndex = 0
                    Case 8 ' § 22
                        cbxParargraph.SelectedIndex = 1
                    Case 9 '§ 48, HOAI 2013 ohne Baukostenermittlung
                        cbxParargraph.SelectedIndex = 10
                    Case 10 '§50
                        cbxParargraph.SelectedIndex = 11
                    Case 11 '§52
                        cbxParargraph.SelectedIndex = 12
                    Case 12 '§56
                        cbxParargraph.SelectedIndex = 13
                    Case 13 ' §57
                        cbxParargraph.SelectedIndex = 8 ' §57, jetzt §46: zurückgestuft auf Stufe 5
                    Case 14 ' §73
                        cbxParargraph.SelectedIndex = 14   '§73, HOAI 2013 § 54
                    Case 15 ' § 74
                        cbxParargraph.SelectedIndex = 15   ' 2009 § 77
                    Case 16 ' § 82
                        cbxParargraph.SelectedIndex = 16   ' 2009 § 83
                    Case 17 ' § 88, HOAI 2013 § 68
                        cbxParargraph.SelectedIndex = 17   '2009 § 89
                    Case 18 ' § 94, HOAI 2013 § 74
                        cbxParargraph.SelectedIndex = 18   ' 2009 § 95
                    Case Else
                        MsgBox("Fehler in Mnu1991 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 1
                End Select
            Case 8, 9
                ' This is the same mapping as in the 1996 and 2002 handlers for 2013 or 2021. For
                ' example, old table 17 becomes position 16 and old table 9 becomes position 1.
                Select Case old_Tafelindex
                    Case 1 ' § 31
                        cbxParargraph.SelectedIndex = 3
                    Case 2 ' § 33
                        cbxParargraph.SelectedIndex = 4
                    Case 3 '§ 35 --> Wertermittlungen entfallen,
                        cbxParargraph.SelectedIndex = 5
                    Case 4 ' § 43, '2013 § 34
                        cbxParargraph.SelectedIndex = 6
                    Case 5
                        cbxParargraph.SelectedIndex = 7
                    Case 6 ' § 51 (3)-(5) '2013 § 34 Absatz 4-6
                        ' Old table 6 shares position 5 with old table 3; the checked second sub
                        ' option is what distinguishes it.
                        cbxParargraph.SelectedIndex = 5
                        optLeistungsbildSub2.Checked = True
                    Case 7
                        cbxParargraph.SelectedIndex = 9
                    Case 8
                        cbxParargraph.SelectedIndex = 0
                    Case 9 '2013 § 36
                        cbxParargraph.SelectedIndex = 1
                    Case 10
                        cbxParargraph.SelectedIndex = 10
                    Case 11
                        cbxParargraph.SelectedIndex = 11
                    Case 12
                        cbxParargraph.SelectedIndex = 12
                    Case 13
                        cbxParargraph.SelectedIndex = 13
                    Case 14
                        cbxParargraph.SelectedIndex = 8
                    Case 15
                        cbxParargraph.SelectedIndex = 14
                    Case 16
                        cbxParargraph.SelectedIndex = 15
                    Case 17
                        cbxParargraph.SelectedIndex = 16
                    Case 18
                        cbxParargraph.SelectedIndex = 17
                    Case 19
                        ' Old table 19 takes position 18 and checks the first sub option; old
                        ' table 20 takes the same position with the second.
                        cbxParargraph.SelectedIndex = 18
                        optLeistungsbildSub1.Checked = True
                    Case 20
                        cbxParargraph.SelectedIndex = 18  ' ÖPB entfallen hier....eigtl 18
                        optLeistungsbildSub2.Checked = True
                    Case Else
                        ' Any old index outside 1 to 20 gets the message and position 1.
                        MsgBox("Fehler in Mnu1991 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 1
                End Select
        End Select

        ' The redraw makes the new code 4 and the selection made above take effect.
        MyRechnerForm.ReDraw(False)
    End Sub
    Private Sub Mnu1988_Click(sender As Object, e As EventArgs) Handles mnu1988.Click

    End Sub
    Private Sub Mnu1985_Click(sender As Object, e As EventArgs) Handles mnu1985.Click

    End Sub
    Private Sub Mnu1977_Click(sender As Object, e As EventArgs) Handles mnu1977.Click

    End Sub
    Private Sub Mnu1971_Click(sender As Object, e As EventArgs) Handles mnu1971.Click

    End Sub
    ''' <summary>
    ''' Each extrapolation command stores its own code: 1 here, 2 for RifT, 5 for HIV, 3 for AHO and
    ''' 4 for AHO homogene Bauwerke. Every command redraws, so the results follow the new choice
    ''' at once.
    ''' </summary>
    Private Sub MnuLineareExtrapolation_Click(sender As Object, e As EventArgs) Handles mnuLineareExtrapolation.Click
        ' This code is set without any check of the current table, unlike the plain AHO item.
        MyHonorartafel.FortschreibungGewaehlt = 1
        MyRechnerForm.ReDraw(False)
    End Sub
    Private Sub MnuRifT_Click(sender As Object, e As EventArgs) Handles mnuRifT.Click
        MyHonorartafel.FortschreibungGewaehlt = 2
        MyRechnerForm.ReDraw(False)
    End Sub
    Private Sub MnuHIV_Click(sender As Object, e As EventArgs) Handles mnuHIV.Click
        MyHonorartafel.FortschreibungGewaehlt = 5
        MyRechnerForm.ReDraw(False)
    End Sub
    Private Sub MnuAHO_Click(sender As Object, e As EventArgs) Handles MnuAHO.Click
        ' Only a table without the AHO mark gets code 3 here. With the mark set, this click
        ' changes nothing and does not redraw, so the choice must be made through the homogeneous
        ' and inhomogeneous items.
        If (MyHonorartafel.AHOisIorH = False) Then
            MyHonorartafel.FortschreibungGewaehlt = 3
            MyRechnerForm.ReDraw(False)
        End If
    End Sub
    ''' <summary>
    ''' For tables with the AHO mark the AHO continuation distinguishes inhomogeneous (3) and
    ''' homogeneous (4) buildings.
    ''' </summary>
    Private Sub MnuAHOi_Click(sender As Object, e As EventArgs) Handles MnuAHOi.Click
        ' This stores the same code 3 as the plain AHO item, but without checking the AHO mark.
        MyHonorartafel.FortschreibungGewaehlt = 3
        MyRechnerForm.ReDraw(False)
    End Sub
    Private Sub MnuAHOh_Click(sender As Object, e As EventArgs) Handles MnuAHOh.Click
        ' Code 4 is set only by this item; no other handler here writes it.
        MyHonorartafel.FortschreibungGewaehlt = 4
        MyRechnerForm.ReDraw(False)
    End Sub

End Class
