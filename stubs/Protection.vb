''' <summary>
''' Stand-in for the licence component, which is not to be had here. It holds no key: RKKey is
''' empty, so Sonderedition answers for the ordinary edition.
''' </summary>
Public Class Protection

    Public ReadOnly Property RKKey As String
        Get
            Return ""
        End Get
    End Property

End Class
