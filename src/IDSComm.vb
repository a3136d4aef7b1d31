''' <summary>
''' Declares the overridable surface of a panel communication driver: startup and shutdown calls,
''' unattended actions chosen by bit flags, incoming byte data, and the settings, PIF definition and
''' control object it works with. In this base class each function returns 0, each property getter
''' returns its type's default and each setter discards the value. Any behaviour therefore comes
''' from a subclass override.
''' </summary>
Public Class IDSComm

    'If a key is added then change the revision
    'of the IDSCOMMControl control
    Enum eUnattendedActions
        ''' <summary>
        ''' Each member is a separate bit, so actions combine with Or. For example, uaSetDateTime Or
        ''' uaGetAllHistory gives &amp;H9, and (Actions And uaGetAllHistory) &lt;&gt; 0 tests for
        ''' one of them.
        ''' </summary>
        uaSetDateTime = &H1
        uaGetCurrentHistory = &H2
        uaSetRAMPointer = &H4
        uaGetAllHistory = &H8
        uaSyncReceive = &H10
        uaSyncSend = &H20
        uaMasterArm = &H40
        uaPerimeterArm = &H80
        uaSetNonResettableWarning = &H100
        uaSetKeypadResettableWarning = &H200
        uaSyncAutomaticUpdate = &H400
        uaClearSystemErrors = &H800
    End Enum

    ''' <summary>
    ''' Values follow declaration order from 0, so inserting a member shifts every later code.
    ''' </summary>
    Enum eEventCodes
        SDINoStatus                  '0
        SDIIDLE
        SDIConnected
        SDIDisConnected
        SDIError
        SDIGeneral
        SDIOperationBegun
        SDIOperationCompleted
        SDIOperationInterrupted
        SDIPanelStatus
        SDIPanelUpdated
        SDIHistoryComplete
        SDILocalConnected
        SDIHistoryEvent              '13
        SDIPifUpdated               '14
    End Enum


    Overridable Function CommStartup() As Integer

    End Function

    ''' <summary>
    ''' Force is optional and defaults to False; being ByRef, an override may change the caller's
    ''' variable.
    ''' </summary>
    Overridable Function CommShutdown(Optional ByRef Force As Boolean = False) As Integer

    End Function

    Overridable Function DiagStartup() As Integer

    End Function

    Overridable Sub SetCallBack(ByRef Obj As Object)

    End Sub

    Overridable Function CommSendReceive() As Integer

    End Function

    Overridable Function HistoryStartup() As Integer

    End Function

    ''' <summary>
    ''' Actions is passed ByRef, so an override may change the caller's flags.
    ''' </summary>
    Overridable Function DoUnattended(ByRef Actions As eUnattendedActions) As Integer

    End Function

    Overridable Sub DataArrival(ByRef Data As Byte())

    End Sub
    Overridable Property Settings() As ICommSettings
        Get

        End Get
        Set(ByVal value As ICommSettings)

        End Set
    End Property

    Overridable Property Pif() As IPifDef
        Get

        End Get
        Set(ByVal value As IPifDef)

        End Set
    End Property

    Overridable Property Name() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Overridable Property Description() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Overridable Property CommControl() As Object
        Get

        End Get
        Set(ByVal value As Object)

        End Set
    End Property
End Class
