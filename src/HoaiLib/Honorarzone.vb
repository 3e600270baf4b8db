Namespace Global.HoaiLib

    ''' <summary>
    ''' One zone of a fee table: its name and the von and bis fees of each table row.
    ''' </summary>
    Public Class Honorarzone
        Public Property Bezeichnung As String
        Public Property Von As New List(Of Double)
        Public Property Bis As New List(Of Double)
    End Class

End Namespace
