Imports System.IO

Namespace Global.HoaiLib

    ''' <summary>
    ''' One fee calculation: the fee tables of the chosen edition (codes 9 = 2021, 8 = 2013,
    ''' 7 = 2009, 6 = 2002, 5 = 1996, 4 = 1991), the chosen table and what is added to its fee.
    ''' </summary>
    Public Class Honorarberechnung

        ''' <summary>
        ''' The edition code given to New, which decides the table file that was loaded; Speichern
        ''' writes it as the second line so that Oeffnen can rebuild the same set of tables.
        ''' </summary>
        Public Property AusgabeGewaehlt As Short
        Public Property Honorartafeln As New List(Of Honorartafel)
        ''' <summary>The chosen table, whose fee the amounts below build on.</summary>
        Public Property Tafel As Honorartafel
        ''' <summary>
        ''' In this class NKvH is only saved and restored; none of the amounts below read it.
        ''' </summary>
        Public Property NKvH As Short = 1
        Public Property BesondereLeistungen As Double
        Public Property BesondereLeistungenNebenkostenwirksam As Boolean
        ''' <summary>
        ''' Both rates are used as plain factors, not percents: with Nebenkostensatz 0.05 on a basis
        ''' of 10000, Nebenkosten are 500.
        ''' </summary>
        Public Property Nebenkostensatz As Double
        Public Property Mehrwertsteuersatz As Double
        Public Property Projektnummer As String = ""
        Public Property Projektbezeichnung As String = ""

        ''' <summary>
        ''' Codes 4, 5 and 6 load the 2002 file and 7 the 2009 file; every other code, including 8,
        ''' 9 and unknown ones, loads the 2013 file. Tafel then defaults to the first table, which
        ''' throws if the file yielded none.
        ''' </summary>
        Public Sub New(ByVal Ausgabe As Short)
            AusgabeGewaehlt = Ausgabe
            Select Case Ausgabe
                Case 7
                    Load_2009()
                Case 4, 5, 6
                    Load_2002()
                Case Else
                    Load_2013()
            End Select
            Tafel = Honorartafeln(0)
        End Sub

        ''' <summary>The 20 tables of 2013, also those of 2021.</summary>
        Public Sub Load_2013()
            Laden("HOAI2013.txt")
        End Sub
        ''' <summary>The 18 tables of 2009.</summary>
        Public Sub Load_2009()
            Laden("HOAI2009.txt")
        End Sub
        ''' <summary>The 19 tables of 2002, also those of 1996 and 1991.</summary>
        Public Sub Load_2002()
            Laden("HOAI2002.txt")
        End Sub

        ''' <summary>
        ''' Appends the tables of one data file in their order; Tafelindex counts from 1.
        ''' </summary>
        Private Sub Laden(ByVal Datei As String)
            Dim tafel As Honorartafel = Nothing
            Dim variante As Honorartafel.Variante = Nothing
            ' The resource name is "HoaiLib.Tafeln." plus the file name; if no such resource
            ' exists, GetManifestResourceStream returns Nothing and the StreamReader constructor
            ' throws.
            Using reader As New StreamReader(GetType(Honorarberechnung).Assembly.GetManifestResourceStream("HoaiLib.Tafeln." & Datei))
                Do While reader.Peek() >= 0
                    Dim zeile As String = reader.ReadLine().Trim()
                    ' Trimming first means indented blank or "#" lines are skipped as well.
                    If zeile = "" OrElse zeile.StartsWith("#") Then Continue Do
                    Dim teile() As String
                    ' Each VARIANTE, PHASE or data line is attached to the most recent TAFEL or
                    ' VARIANTE, so file order matters; a VARIANTE before any TAFEL, or a row
                    ' before any VARIANTE, fails on a null reference.
                    If zeile.StartsWith("TAFEL ") Then
                        teile = zeile.Substring(6).Split("|"c)
                        ' A third field reading exactly "AHO" sets AHOisIorH. Counting before the
                        ' Add makes the first table index 1, which Oeffnen undoes with its minus
                        ' one.
                        tafel = New Honorartafel With {.Paragraph = teile(0), .Titel = teile(1), .AHOisIorH = teile.Length > 2 AndAlso teile(2) = "AHO", .Tafelindex = Honorartafeln.Count + 1}
                        Honorartafeln.Add(tafel)
                    ElseIf zeile.StartsWith("VARIANTE ") Then
                        teile = zeile.Substring(9).Split("|"c)
                        variante = New Honorartafel.Variante With {.Name = teile(0), .Bezeichnung = teile(1), .Einheit = teile(2)}
                        ' Zone names are separated by ";". Each zone starts with empty Von and Bis
                        ' lists, which the data rows below fill in step with Eingangswerte.
                        For Each zone As String In teile(3).Split(";"c)
                            variante.Zonen.Add(New Honorarzone With {.Bezeichnung = zone})
                        Next
                        tafel.Varianten.Add(variante)
                    ElseIf zeile.StartsWith("PHASE ") Then
                        teile = zeile.Substring(6).Split("|"c)
                        variante.Phasen.Add(New Leistungsphase(CInt(teile(0)), teile(1), Zahl(teile(2))))
                    Else
                        ' A data row holds the input value, then one Von|Bis pair per zone. With
                        ' two zones, "25000|3000|3500|3500|4000" adds 25000, zone 1 gets 3000–3500
                        ' and zone 2 gets 3500–4000; fewer fields throw IndexOutOfRangeException.
                        teile = zeile.Split("|"c)
                        variante.Eingangswerte.Add(Zahl(teile(0)))
                        For i As Integer = 0 To variante.Zonen.Count - 1
                            variante.Zonen(i).Von.Add(Zahl(teile(1 + 2 * i)))
                            variante.Zonen(i).Bis.Add(Zahl(teile(2 + 2 * i)))
                        Next
                    End If
                Loop
            End Using
        End Sub

        Private Shared Function Zahl(ByVal Text As String) As Double
            ' The invariant culture reads "1.5" as one and a half even where the system culture
            ' uses a decimal comma.
            Return Double.Parse(Text, Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Const Kennung As String = "HOAI50 Honorarberechnung"

        ''' <summary>
        ''' Writes the inputs of the calculation, one value a line, numbers culture-independent:
        ''' edition, table, variant, zone, rate, typed rate, input value, Umbau, Wiederholung,
        ''' Besondere Leistungen, rates, extrapolation, NKvH, project, then the chosen v.H. of each phase.
        ''' </summary>
        Public Sub Speichern(ByVal Datei As String)
            Dim t As Honorartafel = Tafel
            ' The list order fixes the line indexes Oeffnen reads: 0 is Kennung, 2 the table
            ' index, 12 to 15 the calculation's own amounts and rates, 19 Projektbezeichnung, and
            ' phases from 20. Reordering breaks files already written.
            Dim werte As New List(Of Object) From {Kennung, AusgabeGewaehlt, t.Tafelindex, t.LeistungsbildSub, t.HonorarzoneIndex, t.SatzIndex,
                t.BenutzerSatz, t.Eingangswert, t.Umbau, t.Umbausatz, t.Wiederholung, t.Wiederholungssatz, BesondereLeistungen,
                BesondereLeistungenNebenkostenwirksam, Nebenkostensatz, Mehrwertsteuersatz, t.FortschreibungGewaehlt, NKvH, Projektnummer, Projektbezeichnung}
            werte.AddRange(t.Leistungsphasen.Select(Function(p) CObj(p.Bewertung)))
            ' Doubles use the "R" format so they parse back to the same value. Booleans come out
            ' as True or False, which Boolean.Parse accepts.
            File.WriteAllLines(Datei, werte.Select(Function(w) If(TypeOf w Is Double, CDbl(w).ToString("R", Globalization.CultureInfo.InvariantCulture), Convert.ToString(w, Globalization.CultureInfo.InvariantCulture))))
        End Sub

        ''' <summary>The calculation a file of Speichern holds; throws when the file cannot be read as one.</summary>
        Public Shared Function Oeffnen(ByVal Datei As String) As Honorarberechnung
            Dim z() As String = File.ReadAllLines(Datei)
            ' An empty file throws IndexOutOfRangeException here, not InvalidDataException.
            If z(0) <> Kennung Then Throw New InvalidDataException(Datei)
            ' The constructor loads the edition's tables first, so the saved 1-based table index
            ' can be resolved against them.
            Dim r As New Honorarberechnung(Short.Parse(z(1)))
            r.Tafel = r.Honorartafeln(Integer.Parse(z(2)) - 1)
            With r.Tafel
                .LeistungsbildSub = Boolean.Parse(z(3))
                .HonorarzoneIndex = Integer.Parse(z(4))
                .SatzIndex = Integer.Parse(z(5))
                .BenutzerSatz = Zahl(z(6))
                .Eingangswert = Zahl(z(7))
                .Umbau = Boolean.Parse(z(8))
                .Umbausatz = Zahl(z(9))
                .Wiederholung = Boolean.Parse(z(10))
                .Wiederholungssatz = Zahl(z(11))
                .FortschreibungGewaehlt = Short.Parse(z(16))
                ' The loop runs over the loaded table's phases. Extra saved lines are ignored, and
                ' too few lines throw.
                For i As Integer = 0 To .Leistungsphasen.Count - 1
                    .Leistungsphasen(i).Bewertung = Zahl(z(20 + i))
                Next
            End With
            r.BesondereLeistungen = Zahl(z(12))
            r.BesondereLeistungenNebenkostenwirksam = Boolean.Parse(z(13))
            r.Nebenkostensatz = Zahl(z(14))
            r.Mehrwertsteuersatz = Zahl(z(15))
            r.NKvH = Short.Parse(z(17))
            r.Projektnummer = z(18)
            r.Projektbezeichnung = z(19)
            Return r
        End Function

        ''' <summary>The fee after reductions and increases plus the Besondere Leistungen.</summary>
        Public ReadOnly Property Zwischensumme As Double
            Get
                ' With GrundhonorarGemindert 10000 and BesondereLeistungen 2000, this is 12000.
                Return Tafel.GrundhonorarGemindert + BesondereLeistungen
            End Get
        End Property

        ''' <summary>What the Nebenkosten are reckoned on: the fee, with the Besondere Leistungen when they are nebenkostenwirksam.</summary>
        Public ReadOnly Property NebenkostenBasis As Double
            Get
                ' In that case, when the Besondere Leistungen are not nebenkostenwirksam the basis
                ' is 10000, and when they are it is 12000.
                Return Tafel.GrundhonorarGemindert + If(BesondereLeistungenNebenkostenwirksam, BesondereLeistungen, 0)
            End Get
        End Property

        Public ReadOnly Property Nebenkosten As Double
            Get
                Return Nebenkostensatz * NebenkostenBasis
            End Get
        End Property

        Public ReadOnly Property Nettohonorar As Double
            Get
                ' Continuing the example (not wirksam, rate 0.05): 12000 + 500 = 12500.
                Return Zwischensumme + Nebenkosten
            End Get
        End Property

        Public ReadOnly Property Mehrwertsteuer As Double
            Get
                ' With Mehrwertsteuersatz 0.19, the example gives 12500 × 0.19 = 2375.
                Return Nettohonorar * Mehrwertsteuersatz
            End Get
        End Property

        Public ReadOnly Property Bruttohonorar As Double
            Get
                ' Each amount is recomputed on every read from the current Tafel and rates, so the
                ' example's gross is 12500 + 2375 = 14875.
                Return Nettohonorar + Mehrwertsteuer
            End Get
        End Property

    End Class

End Namespace
