Namespace Global.HoaiLib

    ''' <summary>
    ''' One fee table of an edition with the inputs of the calculation on it: zone, rate, input
    ''' value, the chosen v.H. of its phases, Umbau and Wiederholung.
    ''' </summary>
    Public Class Honorartafel

        ''' <summary>One Leistungsbild of the table with its own phases and rows.</summary>
        Public Class Variante
            Public Property Name As String
            Public Property Bezeichnung As String
            Public Property Einheit As String
            Public Property Zonen As New List(Of Honorarzone)
            Public Property Phasen As New List(Of Leistungsphase)
            Public Property Eingangswerte As New List(Of Double)
        End Class

        Public Const DMKurs As Double = 1.95583

        Public Property Paragraph As String
        Public Property Titel As String
        Public Property AHOisIorH As Boolean
        Public Property Tafelindex As Integer
        Public Property Varianten As New List(Of Variante)
        ''' <summary>True when the second of two Leistungsbilder is chosen.</summary>
        Public Property LeistungsbildSub As Boolean

        Public Property HonorarzoneIndex As Integer
        ''' <summary>0 Mindestsatz, 1 Viertelsatz, 2 Drittelsatz, 3 Mittelsatz, 4 Zweidrittelsatz, 5 Dreiviertelsatz, 6 Höchstsatz, 7 Benutzerdefiniert.</summary>
        Public Property SatzIndex As Integer
        Public Property BenutzerSatz As Double
        Public Property Eingangswert As Double
        ''' <summary>Above the last row: 1 linear, 2 RifT, 3 AHO inhomogen, 4 AHO homogen, 5 HIV-KOM.</summary>
        Public Property FortschreibungGewaehlt As Short = 1
        Public Property Umbau As Boolean
        Public Property Umbausatz As Double
        Public Property Wiederholung As Boolean
        Public Property Wiederholungssatz As Double
        Public Property InDM As Boolean
        Public Property InterPolAufNull As Boolean

        Public ReadOnly Property Aktuell As Variante
            Get
                Return Varianten(If(LeistungsbildSub AndAlso Varianten.Count > 1, 1, 0))
            End Get
        End Property

        Public ReadOnly Property Leistungsbild As String
            Get
                Return Aktuell.Name
            End Get
        End Property

        Public ReadOnly Property Leistungsphasen As List(Of Leistungsphase)
            Get
                Return Aktuell.Phasen
            End Get
        End Property

        Public ReadOnly Property Honorarzone As Honorarzone
            Get
                Return Aktuell.Zonen(Math.Min(Math.Max(HonorarzoneIndex, 0), Aktuell.Zonen.Count - 1))
            End Get
        End Property

        Public ReadOnly Property Waehrung As String
            Get
                Return If(InDM, " DM", " €")
            End Get
        End Property

        ''' <summary>The unit of the input value, " DM" for costs in a DM edition.</summary>
        Public ReadOnly Property Einheit As String
            Get
                Return If(Aktuell.Einheit = "€", Waehrung, " " & Aktuell.Einheit)
            End Get
        End Property

        Public ReadOnly Property Faktor As Double
            Get
                Return If(InDM, DMKurs, 1)
            End Get
        End Property

        Public ReadOnly Property Honorarsatz As Double
            Get
                Select Case SatzIndex
                    Case 1 : Return 1 / 4
                    Case 2 : Return 1 / 3
                    Case 3 : Return 1 / 2
                    Case 4 : Return 2 / 3
                    Case 5 : Return 3 / 4
                    Case 6 : Return 1
                    Case 7 : Return BenutzerSatz
                    Case Else : Return 0
                End Select
            End Get
        End Property

        ''' <summary>The input value in the table's own unit (euro for costs).</summary>
        Private ReadOnly Property TafelEingangswert As Double
            Get
                Return If(Aktuell.Einheit = "€", Eingangswert / Faktor, Eingangswert)
            End Get
        End Property

        ''' <summary>Index of the row at or below the input value, -1 below the first row.</summary>
        Public ReadOnly Property Zeile As Integer
            Get
                Dim x As Double = TafelEingangswert
                Dim werte As List(Of Double) = Aktuell.Eingangswerte
                If x < werte(0) Then Return -1
                For i As Integer = 0 To werte.Count - 2
                    If x < werte(i + 1) Then Return i
                Next
                Return werte.Count - 1
            End Get
        End Property

        Public ReadOnly Property Von As Double
            Get
                Return Wert(Honorarzone.Von) * Faktor
            End Get
        End Property

        Public ReadOnly Property Bis As Double
            Get
                Return Wert(Honorarzone.Bis) * Faktor
            End Get
        End Property

        ''' <summary>
        ''' The fee of one column at the input value: linear between the rows around it; below the
        ''' first row 0, or with InterPolAufNull linear from 0; above the last row continued by
        ''' FortschreibungGewaehlt.
        ''' </summary>
        Private Function Wert(ByVal Spalte As List(Of Double)) As Double
            Dim x As Double = TafelEingangswert
            Dim werte As List(Of Double) = Aktuell.Eingangswerte
            Dim n As Integer = werte.Count - 1
            If x <= 0 Then Return 0
            If x < werte(0) Then Return If(InterPolAufNull, Spalte(0) * x / werte(0), 0)
            If x > werte(n) Then
                If FortschreibungGewaehlt = 1 Then
                    Return Spalte(n) + (Spalte(n) - Spalte(n - 1)) / (werte(n) - werte(n - 1)) * (x - werte(n))
                End If
                Return Tafelfortschreibung.Fortschreiben(FortschreibungGewaehlt, x, werte(n - 1), Spalte(n - 1), werte(n), Spalte(n))
            End If
            Dim i As Integer = Zeile
            If i = n Then Return Spalte(n)
            Return Spalte(i) + (Spalte(i + 1) - Spalte(i)) * (x - werte(i)) / (werte(i + 1) - werte(i))
        End Function

        Public ReadOnly Property Grundhonorar As Double
            Get
                Return Von + Honorarsatz * (Bis - Von)
            End Get
        End Property

        Public ReadOnly Property LeistungsphasenGesamtbewertung As Double
            Get
                Return Leistungsphasen.Sum(Function(p) p.Bewertung)
            End Get
        End Property

        Public ReadOnly Property GrundhonorarBewertet As Double
            Get
                Return Grundhonorar * LeistungsphasenGesamtbewertung / 100
            End Get
        End Property

        Public ReadOnly Property UmbauHonorar As Double
            Get
                Return If(Umbau, GrundhonorarBewertet * Umbausatz, 0)
            End Get
        End Property

        ''' <summary>The reduction for Wiederholungen: the fee of the chosen v.H. of phases 1 to 7 times the rate, negative.</summary>
        Public ReadOnly Property WiederholungHonorar As Double
            Get
                If Not Wiederholung Then Return 0
                Dim g As Double = Grundhonorar
                Return -Leistungsphasen.Where(Function(p) p.Nummer <= 7).Sum(Function(p) p.Honorar(g)) * Wiederholungssatz
            End Get
        End Property

        Public ReadOnly Property Erhoehung As Double
            Get
                Return UmbauHonorar + WiederholungHonorar
            End Get
        End Property

        Public ReadOnly Property GrundhonorarGemindert As Double
            Get
                Return GrundhonorarBewertet + Erhoehung
            End Get
        End Property

    End Class

End Namespace
