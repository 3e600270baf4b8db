Namespace Global.HoaiLib

    ''' <summary>
    ''' One Leistungsphase: the regulation's v.H. and the v.H. chosen for this calculation.
    ''' </summary>
    Public Class Leistungsphase
        Public Property Nummer As Integer
        Public Property Bezeichnung As String
        Public Property VomHundert As Double
        Public Property Bewertung As Double

        ''' <summary>
        ''' Bewertung starts equal to VomHundert, so each phase counts at the regulation's v.H.
        ''' until a value is read in from the grid.
        ''' </summary>
        Public Sub New(ByVal kNummer As Integer, ByVal kBezeichnung As String, ByVal kVomHundert As Double)
            Nummer = kNummer
            Bezeichnung = kBezeichnung
            VomHundert = kVomHundert
            Bewertung = kVomHundert
        End Sub

        ''' <summary>
        ''' Bewertung is a percentage: a Grundhonorar of 100,000 with Bewertung 3 gives 3,000.
        ''' </summary>
        Public Function Honorar(ByVal Grundhonorar As Double) As Double
            Return Grundhonorar * Bewertung / 100
        End Function
    End Class

End Namespace
