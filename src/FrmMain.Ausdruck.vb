Imports System.Drawing.Printing

Partial Public Class FrmMain

    ''' <summary>The printed page of the calculation.</summary>
    Friend WithEvents Druckdokument As New PrintDocument

    ''' <summary>
    ''' Shows the page in a print preview with a button that prints it on the default printer and
    ''' closes the preview; the margins come from the settings PageBorderLeft and PageBorderRight.
    ''' </summary>
    Private Sub MnuDrucken_Click(sender As Object, e As EventArgs) Handles mnuDrucken.Click, tsbDrucken.Click
        ' The document name is what the print queue shows for the job.
        Druckdokument.DocumentName = "HOAI-Honorarberechnung"
        ' Margins are in hundredths of an inch, and CInt rounds the settings to whole units before
        ' PrintPage reads them back through MarginBounds.
        Druckdokument.DefaultPageSettings.Margins.Left = CInt(My.Settings.PageBorderLeft)
        Druckdokument.DefaultPageSettings.Margins.Right = CInt(My.Settings.PageBorderRight)
        ' The Using block disposes the preview form, with its button and picture, once ShowDialog
        ' returns.
        Using vorschau As New Form With {.Text = "Druckvorschau", .Width = 700, .Height = 900, .StartPosition = FormStartPosition.CenterScreen}
            Dim drucken As New Button With {.Text = "Drucken", .Dock = DockStyle.Top}
            AddHandler drucken.Click, Sub()
                                          ' Vorschauseiten leaves a PreviewPrintController on the
                                          ' document, so without this swap Print would only render
                                          ' images again. StandardPrintController sends the page
                                          ' to the printer without a progress dialog.
                                          Druckdokument.PrintController = New StandardPrintController
                                          Druckdokument.Print()
                                          vorschau.Close()
                                      End Sub
            ' Vorschauseiten runs the same PrintPage handler into images, and only the first page
            ' is shown.
            vorschau.Controls.Add(New PictureBox With {.Image = Vorschauseiten()(0).Image, .SizeMode = PictureBoxSizeMode.Zoom, .Dock = DockStyle.Fill, .BackColor = Color.White})
            ' The button is added after the filling picture, so it is docked first and keeps its
            ' strip at the top.
            vorschau.Controls.Add(drucken)
            vorschau.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>The pages as a preview controller draws them.</summary>
    Friend Function Vorschauseiten() As PreviewPageInfo()
        ' The preview controller collects each page that PrintPage draws as an image instead of
        ' sending it to a printer.
        Dim vorschau As New PreviewPrintController
        Druckdokument.PrintController = vorschau
        Druckdokument.Print()
        Return vorschau.GetPreviewPageInfo()
    End Function

    ''' <summary>
    ''' Draws the page in points; the margins come in hundredths of an inch, 0.72 points each.
    ''' </summary>
    Private Sub Druckdokument_PrintPage(sender As Object, e As PrintPageEventArgs) Handles Druckdokument.PrintPage
        ' With points as the unit, every margin value must be scaled. For example, a left margin
        ' of 100 becomes 72 points, one inch.
        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim links As Single = e.MarginBounds.Left * 0.72F
        ' The right edge is the anchor for the right-aligned texts in the loop below.
        Dim rechts As Single = e.MarginBounds.Right * 0.72F
        Using schrift As New Font("Microsoft Sans Serif", 10), titel As New Font("Microsoft Sans Serif", 14, FontStyle.Bold)
            Dim y As Single = e.MarginBounds.Top * 0.72F
            e.Graphics.DrawString("HOAI-Honorarberechnung", titel, Brushes.Black, links, y)
            ' The title advances by two of its own line heights, which leaves an empty line before
            ' the first row.
            y += 2 * titel.GetHeight(e.Graphics)
            ' The three print settings decide which optional rows Ausgabezeilen returns.
            For Each zeile As RechnerForm.Ausgabezeile In MyRechnerForm.Ausgabezeilen(My.Settings.PrintProjektangaben, My.Settings.PrintDate, My.Settings.PrintRW)
                e.Graphics.DrawString(zeile.Bezeichnung, schrift, Brushes.Black, links, y)
                ' The text is right-aligned by starting at the right edge minus its measured
                ' width. With rechts at 540 and a width of 60, it starts at 480.
                e.Graphics.DrawString(zeile.Text, schrift, Brushes.Black, rechts - e.Graphics.MeasureString(zeile.Text, schrift).Width, y)
                y += schrift.GetHeight(e.Graphics)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Types the calculation into a new Word document, a line a paragraph, and shows Word.
    ''' </summary>
    Private Sub ExportWord_Click(sender As Object, e As EventArgs) Handles mnuExportWord.Click, tsbExportToWord.Click
        ' Word is late-bound through COM; if it is not registered, CreateObject throws.
        Dim word As Object = CreateObject("Word.Application")
        word.Documents.Add()
        For Each zeile As RechnerForm.Ausgabezeile In MyRechnerForm.Ausgabezeilen(My.Settings.ExportProjektangaben, My.Settings.ExportDate, My.Settings.ExportRWtoWord)
            ' A tab separates label and text, so the two can be aligned by tab stops in Word.
            word.Selection.TypeText(zeile.Bezeichnung & vbTab & zeile.Text)
            word.Selection.TypeParagraph()
        Next
        ' Word becomes visible only after all rows are typed.
        word.Visible = True
    End Sub

    ''' <summary>
    ''' Writes the calculation into a new workbook: the name in column A, the amount in B, a rate
    ''' or v.H. in C. With the setting Zellbezug the computed amounts are formulas on the cells
    ''' they come from.
    ''' </summary>
    Private Sub ExportExcel_Click(sender As Object, e As EventArgs) Handles mnuExportExcel.Click, tsbExportToExcel.Click
        Dim zeilen As List(Of RechnerForm.Ausgabezeile) = MyRechnerForm.Ausgabezeilen(My.Settings.ExportProjektangaben, My.Settings.ExportDate, My.Settings.ExportRWtoExcel)
        Dim excel As Object = CreateObject("Excel.Application")
        Dim blatt As Object = excel.Workbooks.Add().ActiveSheet
        ' This maps each row key to its 1-based sheet row, and the formulas below build their cell
        ' references from it. A repeated key keeps the later row.
        Dim nr As New Dictionary(Of String, Integer)
        For r As Integer = 1 To zeilen.Count
            Dim zeile As RechnerForm.Ausgabezeile = zeilen(r - 1)
            nr(zeile.Schluessel) = r
            blatt.Cells(r, 1).Value = zeile.Bezeichnung
            ' A row with a numeric value gets it as a number, so formulas can calculate with it;
            ' other rows get their text.
            blatt.Cells(r, 2).Value = If(zeile.Wert, zeile.Text)
            If zeile.Satz IsNot Nothing Then blatt.Cells(r, 3).Value = zeile.Satz
        Next
        If My.Settings.Zellbezug Then
            ' b turns a row key into a column-B reference, so a key on row 12 gives "B12".
            Dim b = Function(Schluessel As String) "B" & nr(Schluessel)
            ' The phase rows start directly below the Grundhonorar row. If that row is row 5, the
            ' first phase is on row 6.
            Dim erste As Integer = nr("Grundhonorar") + 1
            ' bis7 is the last row of the phases numbered up to 7. Starting on row 6 with seven
            ' such phases gives 6 + 7 − 1 = 12.
            Dim bis7 As Integer = erste + MyHonorartafel.Leistungsphasen.Where(Function(p) p.Nummer <= 7).Count() - 1
            ' erhoehung is the sum of the rated, conversion and repetition cells, and
            ' Zwischensumme and Nebenkosten both reuse it.
            Dim erhoehung As String = b("Bewertet") & "+" & b("Umbau") & "+" & b("Wiederholung")
            Dim formeln As New Dictionary(Of String, String) From {
                {"Bewertet", "=SUM(B" & erste & ":B" & nr("Bewertet") - 1 & ")"},
                {"Umbau", "=" & b("Bewertet") & "*C" & nr("Umbau")},
                {"Wiederholung", "=-SUM(B" & erste & ":B" & bis7 & ")*C" & nr("Wiederholung")},
                {"Zwischensumme", "=" & erhoehung & "+" & b("BL")},
                {"Nebenkosten", "=C" & nr("Nebenkosten") & "*(" & erhoehung & If(MyHonorarberechnung.BesondereLeistungenNebenkostenwirksam, "+" & b("BL"), "") & ")"},
                {"Netto", "=" & b("Zwischensumme") & "+" & b("Nebenkosten")},
                {"MwSt", "=" & b("Netto") & "*C" & nr("MwSt")},
                {"Brutto", "=" & b("Netto") & "+" & b("MwSt")}}
            ' The base fee is interpolated only when the export contains a Von row: Von plus Satz
            ' times the span from Von to Bis.
            If nr.ContainsKey("Von") Then formeln("Grundhonorar") = "=" & b("Von") & "+" & b("Satz") & "*(" & b("Bis") & "-" & b("Von") & ")"
            ' Each phase row becomes Grundhonorar times its percentage in column C, divided by
            ' 100. Its synthetic key is entered in nr so the write loop can find the row.
            For r As Integer = erste To nr("Bewertet") - 1
                formeln("Zeile" & r) = "=" & b("Grundhonorar") & "*C" & r & "/100"
                nr("Zeile" & r) = r
            Next
            For Each formel As KeyValuePair(Of String, String) In formeln
                ' Assigning Formula replaces the value written earlier. Excel recalculates, so the
                ' dictionary's order does not matter.
                blatt.Cells(nr(formel.Key), 2).Formula = formel.Value
            Next
        End If
        excel.Visible = True
    End Sub

End Class
