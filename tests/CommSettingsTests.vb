''' <summary>
''' Checks how ICommSettings stores the data locks added through AddDataLock. The lock that is
''' returned carries the given ID, name, type and value. Factory and primary locks are found by the
''' keys "FACTORY" and "PRIMARY", while the altered and unaltered locks are reached by the numbers 3
''' and 4. A second factory or primary lock is refused with ArgumentException and is not added, so
''' the count stays at four. A new settings object starts with no locks.
''' </summary>
Public Class CommSettingsTests

    <Fact>
    Public Sub AddDataLockKeysFactoryAndPrimaryAndKeepsOthersByPosition()
        Dim settings As New ICommSettings
        Dim factory = settings.AddDataLock(1, "Factory", IDatalock.eDataLockTypes.dltFACTORY, 1234)
        settings.AddDataLock(2, "Primary", IDatalock.eDataLockTypes.dltPRIMARY, 5678)
        Dim altered = settings.AddDataLock(3, "Altered", IDatalock.eDataLockTypes.dltALTERED, 42)
        settings.AddDataLock(4, "Unaltered", IDatalock.eDataLockTypes.dltUNALTERED, 7)

        Assert.Equal(1, factory.ID)
        Assert.Equal("Factory", factory.Name)
        Assert.Equal(IDatalock.eDataLockTypes.dltFACTORY, factory.DataLockType)
        Assert.Equal(1234L, factory.Value)
        Assert.Same(factory, settings.DataLocks("FACTORY"))
        Assert.Equal(5678L, settings.DataLocks("PRIMARY").Value)
        Assert.Same(altered, settings.DataLocks(3))
        Assert.Equal("Unaltered", CStr(settings.DataLocks(4).Name))

        Assert.Throws(Of ArgumentException)(Function() settings.AddDataLock(5, "Again", IDatalock.eDataLockTypes.dltFACTORY, 0))
        Assert.Throws(Of ArgumentException)(Function() settings.AddDataLock(6, "Again", IDatalock.eDataLockTypes.dltPRIMARY, 0))
        Assert.Equal(4, settings.DataLocks.Count)
        Assert.Equal(0, New ICommSettings().DataLocks.Count)
    End Sub

End Class
