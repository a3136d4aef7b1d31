''' <summary>
''' Pairs a property name with integer view and edit levels.
''' </summary>
Public Class ISecurity

    Public PropertyName As String
    Public ViewLevel As Integer
    Public EditLevel As Integer

End Class
