''' <summary>
''' Holds one panel connection's settings as public fields, along with a collection of data locks.
''' AddDataLock builds an IDatalock from its arguments. It files factory and primary locks in
''' DataLocks under a fixed key, and appends locks of any other type without a key.
''' </summary>
Public Class ICommSettings

    Public CommPort As Integer
    Public Remote As Boolean
    Public BaudRate As Long
    Public Parity As String
    Public StopBits As Integer
    Public DataBits As Integer
    Public ResetString As String
    Public InitString As String
    ''' <summary>
    ''' Each settings object gets its own collection. Entries are found by 1-based position, or by
    ''' the keys "FACTORY" and "PRIMARY" for locks added through AddDataLock.
    ''' </summary>
    Public DataLocks As New Collection
    Public ProductID As Integer
    Public szPanelGUID As String
    Public lPanelType As Long
    Public sTempPasscode As String
    Public sOneTimeCode As String
    Public sVoicePhone As String
    Public sDataPhone As String
    Public sPostDialString As String
    Public PIFDataFileName As String
    Public sHelpFileName As String
    Public sPanelName As String
    Public sRemoteHost As String
    Public sRemotePort As String
    Public sTimeOut As String
    Public sEncryptionKey As String
    ''' <summary>
    ''' Left unset, this holds etAUTO, the enum's zero value.
    ''' </summary>
    Public EncryptionType As eEncryptionTypes
    Public ZoneOffset As Integer
    Public iUnattended As Integer
    Public iInstalledPanels As Integer

    Public Function AddDataLock(ByVal iID As Integer, ByVal szName As String, ByVal dlType As IDatalock.eDataLockTypes, ByVal lValue As Long) As IDatalock

        Dim nDataLock As New IDatalock
        Dim sKey As String

        With nDataLock
            .ID = iID
            .Name = szName
            .DataLockType = dlType
            .Value = lValue
        End With

        'The dlType value needs to be substituted for the colection key
        '(Factory, Primary, ...)
        Select Case dlType
            Case IDatalock.eDataLockTypes.dltFACTORY
                sKey = "FACTORY"
            Case IDatalock.eDataLockTypes.dltPRIMARY
                sKey = "PRIMARY"
            Case Else
                sKey = ""
         End Select

        ' A Collection rejects a duplicate key, so a second factory or primary lock raises an
        ' error and is not stored. Altered and unaltered locks are added without a key and may
        ' repeat.
        If sKey = "" Then
            DataLocks.Add(nDataLock)
        Else
            DataLocks.Add(nDataLock, sKey)
        End If

        ' The caller gets the same object that sits in DataLocks, so later edits to it show
        ' through the collection.
        AddDataLock = nDataLock

    End Function

    Enum eEncryptionTypes
        etAUTO
        etDISABLED
        etTWOFISH
    End Enum

    
End Class
