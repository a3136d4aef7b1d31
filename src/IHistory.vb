''' <summary>
''' Describes one history event through overridable properties: panel identity, area, account, code,
''' date, name, details, a raw event buffer and the PIF definition, plus a callback hook. In this
''' base class getters return type defaults and setters discard the value. A subclass must override
''' them to hold any data.
''' </summary>
Public Class IHistory

    Overridable Property pif() As IPifDef
        Get

        End Get
        Set(ByVal value As IPifDef)

        End Set
    End Property

    Overridable Property PanelGUID() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Overridable Property PanelName() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Overridable Property AreaNo() As Integer
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Overridable Property AcctNo() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Overridable Property EventCode() As Integer
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    ''' <summary>
    ''' Without an override this reads as Date's default, midnight on 1 January of year 1.
    ''' </summary>
    Overridable Property EventDate() As Date
        Get

        End Get
        Set(ByVal value As Date)

        End Set
    End Property

    Overridable Property EventName() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Overridable Property Details() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Overridable Property EventBuffer() As Object
        Get

        End Get
        Set(ByVal value As Object)

        End Set
    End Property

    ''' <summary>
    ''' Unlike IDSComm.SetCallBack, the callback object is taken ByVal here.
    ''' </summary>
    Overridable Sub SetCallBack(ByVal Obj As Object)

    End Sub

End Class
