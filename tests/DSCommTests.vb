''' <summary>
''' Drives a test panel derived from IDSComm only through a base-class reference. It checks that
''' Settings returns the same object it was given and that CommStartup reaches the override, which
''' reports the lock count of 1. DoUnattended's ByRef Actions arrives as the combined flags &amp;H9
''' and comes back to the caller replaced by uaSyncSend. The test also fixes the numeric values of
''' two event codes at 13 and 14.
''' </summary>
Public Class DSCommTests

    Private Class TestPanel
        Inherits IDSComm

        Public Seen As IDSComm.eUnattendedActions

        Public Overrides Property Settings() As ICommSettings

        Public Overrides Function CommStartup() As Integer
            Return Settings.DataLocks.Count
        End Function

        Public Overrides Function DoUnattended(ByRef Actions As IDSComm.eUnattendedActions) As Integer
            Seen = Actions
            Actions = IDSComm.eUnattendedActions.uaSyncSend
            Return 1
        End Function
    End Class

    <Fact>
    Public Sub DerivedModuleRunsThroughBaseReference()
        Dim panel As New TestPanel
        Dim comm As IDSComm = panel
        Dim settings As New ICommSettings
        settings.AddDataLock(1, "Factory", IDatalock.eDataLockTypes.dltFACTORY, 1)
        comm.Settings = settings
        Assert.Same(settings, comm.Settings)
        Assert.Equal(1, comm.CommStartup())

        Dim actions = IDSComm.eUnattendedActions.uaSetDateTime Or IDSComm.eUnattendedActions.uaGetAllHistory
        Assert.Equal(1, comm.DoUnattended(actions))
        Assert.Equal(&H9, CInt(panel.Seen))
        Assert.Equal(IDSComm.eUnattendedActions.uaSyncSend, actions)

        Assert.Equal(13, CInt(IDSComm.eEventCodes.SDIHistoryEvent))
        Assert.Equal(14, CInt(IDSComm.eEventCodes.SDIPifUpdated))
    End Sub

End Class
