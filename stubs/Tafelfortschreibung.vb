Namespace Global.HoaiLib

    ''' <summary>
    ''' Stand-in for the published continuation tables of RifT (2), AHO (3 inhomogeneous,
    ''' 4 homogeneous) and HIV-KOM (5), which are not to be had here. Every method continues a
    ''' column along the power curve y = y2 * (x / x2) ^ b through the table's last two rows
    ''' (x1, y1) and (x2, y2); the figures are not those of the published tables.
    ''' </summary>
    Public Module Tafelfortschreibung

        Public Function Fortschreiben(ByVal Methode As Short, ByVal x As Double, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double) As Double
            Dim b As Double = Math.Log(y2 / y1) / Math.Log(x2 / x1)
            Return y2 * (x / x2) ^ b
        End Function

    End Module

End Namespace
