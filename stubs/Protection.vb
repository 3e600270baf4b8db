''' <summary>
''' Stand-in for the licence component, which is not to be had here. It holds no key: RKKey is
''' empty, so Sonderedition answers for the ordinary edition, and it refuses every registration key.
''' </summary>
Public Class Protection

    Public ReadOnly Property RKKey As String
        Get
            Return ""
        End Get
    End Property

    ''' <summary>Checks a registration key; this stand-in refuses every key.</summary>
    Public Function Registrieren(ByVal Schluessel As String) As Boolean
        Return False
    End Function

End Class
