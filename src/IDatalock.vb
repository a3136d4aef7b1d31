''' <summary>
''' A plain record pairing an ID, name, type and Long value for one data lock.
''' </summary>
Public Class IDatalock

    Public ID As Integer
    Public Name As String
    Enum eDataLockTypes
        dltFACTORY
        dltPRIMARY
        dltALTERED
        dltUNALTERED
    End Enum
    Public DataLockType As eDataLockTypes
    Public Value As Long
End Class
