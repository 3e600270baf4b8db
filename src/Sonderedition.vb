''' <summary>
''' Derives every edition setting from one comparison of MyProtection.RKKey against a fixed key.
''' When it matches, the edition reports itself as special and auto-registered, names an owner,
''' disables web update, proxy and licensing, and carries an expiration. Otherwise each flag takes
''' the opposite value. Nothing is cached, so every property read repeats the comparison.
''' </summary>
Public Class Sonderedition

    Public ReadOnly Property IsSonderEdition As Boolean
        Get
            If MyProtection.RKKey = "EDITION_KEY_PLACEHOLDER" Then
                Return True
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property EditionOwner As String
        Get
            If MyProtection.RKKey = "EDITION_KEY_PLACEHOLDER" Then
                Return "Musterkunde"
            End If
            Return ""
        End Get
    End Property

    Public ReadOnly Property AllowWebUpdate As Boolean
        Get
            If MyProtection.RKKey = "EDITION_KEY_PLACEHOLDER" Then
                Return False
            End If
            Return True
        End Get
    End Property
    Public ReadOnly Property AllowProxy As Boolean
        Get
            If MyProtection.RKKey = "EDITION_KEY_PLACEHOLDER" Then
                Return False
            End If
            Return True
        End Get
    End Property
    Public ReadOnly Property AllowLizensierung As Boolean
        Get
            If MyProtection.RKKey = "EDITION_KEY_PLACEHOLDER" Then
                Return False
            End If
            Return True
        End Get
    End Property
    Public ReadOnly Property IsAutoRegisterd As Boolean
        Get
            If MyProtection.RKKey = "EDITION_KEY_PLACEHOLDER" Then
                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Without a matching key no Return statement runs, so the getter yields the default Date value
    ''' rather than a real expiry.
    ''' </summary>
    Public ReadOnly Property Expiration As Date
        Get
            If MyProtection.RKKey = "EDITION_KEY_PLACEHOLDER" Then
                Return #8/31/2027#
            End If
        End Get
    End Property
End Class
