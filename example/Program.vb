' A caller of the library: a small panel comm module derived from IDSComm, given comm settings
' with data locks and run through an IDSComm reference.
Module Program

    Private Class DemoPanel
        Inherits IDSComm

        ''' <summary>
        ''' Auto-implemented override, so it stays Nothing until Main assigns it; CommStartup reads
        ''' Settings.DataLocks, so calling it before the assignment would throw a
        ''' NullReferenceException.
        ''' </summary>
        Public Overrides Property Settings() As ICommSettings

        Public Overrides Function CommStartup() As Integer
            Console.WriteLine("Starting up with " & Settings.DataLocks.Count & " data locks")
            ' The enum member is returned as an Integer, and Main casts it back to eEventCodes to
            ' print its name.
            Return IDSComm.eEventCodes.SDIConnected
        End Function

        Public Overrides Function DoUnattended(ByRef Actions As IDSComm.eUnattendedActions) As Integer
            ' Hex shows the combined flag bits; for the uaSetDateTime Or uaGetAllHistory value
            ' that Main passes, this prints &H9.
            Console.WriteLine("Unattended actions: &H" & Hex(Actions))
            Return IDSComm.eEventCodes.SDIOperationCompleted
        End Function
    End Class

    Sub Main()
        Dim settings As New ICommSettings
        settings.AddDataLock(1, "Factory", IDatalock.eDataLockTypes.dltFACTORY, 1234)
        settings.AddDataLock(2, "Primary", IDatalock.eDataLockTypes.dltPRIMARY, 5678)
        settings.AddDataLock(3, "Altered", IDatalock.eDataLockTypes.dltALTERED, 42)

        For Each dataLock As IDatalock In settings.DataLocks
            Console.WriteLine("Lock " & dataLock.ID & " " & dataLock.Name & " (" & dataLock.DataLockType.ToString() & ") = " & dataLock.Value)
        Next

        ' Every call below goes through the IDSComm reference, so it reaches DemoPanel's
        ' overrides.
        Dim comm As IDSComm = New DemoPanel
        comm.Settings = settings
        Console.WriteLine("CommStartup returned " & CType(comm.CommStartup(), IDSComm.eEventCodes).ToString())
        ' Flags are combined with Or and passed ByRef, so DoUnattended could replace the caller's
        ' value.
        Dim actions = IDSComm.eUnattendedActions.uaSetDateTime Or IDSComm.eUnattendedActions.uaGetAllHistory
        Console.WriteLine("DoUnattended returned " & CType(comm.DoUnattended(actions), IDSComm.eEventCodes).ToString())
    End Sub

End Module
