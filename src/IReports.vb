''' <summary>
''' Declares overridable report entry points, each returning an Object that the base leaves as
''' Nothing. It also declares a callback setter and a panel GUID property.
''' </summary>
Public Class IReports

    Overridable Sub CallBack(ByRef oCallBack As Object)

    End Sub

    Overridable Function StartPanelReport() As Object

    End Function

    Overridable Function StartCompareReport(ByVal voGrid As Object) As Object

    End Function

    Overridable Function StartPRSCheckReport(ByVal lblPanel As String) As Object

    End Function

    Overridable Function StartListReport(ByVal voGrid As Object, ByVal sListName As String) As Object

    End Function

    Overridable Function StartSystemNoteReport() As Object

    End Function

    Overridable Function StartAccountNoteReport() As Object

    End Function

    Overridable Property PanelGUID() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

End Class
