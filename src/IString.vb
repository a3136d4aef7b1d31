''' <summary>
''' Wraps one string Value; the base getter returns Nothing and its setter discards assignments.
''' </summary>
Public Class IString

    Property Value() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

End Class
