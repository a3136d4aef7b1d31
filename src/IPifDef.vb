''' <summary>
''' Declares the overridable interface of a panel information file definition. It covers identity
''' and file-name properties, loading and saving by file name, packing into and unpacking from an
''' array at an offset, parameter access by I, S and P, and a check that works over page, parameter,
''' item and entry collections. Every function here returns 0 and every getter its default, so a
''' subclass supplies the behaviour.
''' </summary>
Public Class IPifDef

    Overridable Property Name() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Overridable Property Version() As String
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

    Overridable Property Passcode() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Overridable Property Datfile() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Overridable Property DefinitionFile() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Overridable Property PifContents() As Object
        Get

        End Get
        Set(ByVal value As Object)

        End Set
    End Property

    Overridable Property PifEq() As Object
        Get

        End Get
        Set(ByVal value As Object)

        End Set
    End Property

    Overridable Property PanelType() As Integer
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Overridable Property PanelName() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Overridable Property PRSCheckCount() As Short
        Get

        End Get
        Set(ByVal value As Short)

        End Set
    End Property

    ''' <summary>
    ''' offset is ByRef, so an override can advance the caller's position; the base leaves the array
    ''' and offset unchanged.
    ''' </summary>
    Overridable Function PifInsert(ByRef ba As System.Array, ByRef offset As Integer) As Integer

    End Function

    Overridable Function PifExtract(ByRef ba As System.Array, ByRef offset As Integer) As Integer

    End Function

    ''' <summary>
    ''' All three coordinates and the value are ByRef. The value comes back through vValue, separate
    ''' from the Integer result, and the base leaves vValue untouched.
    ''' </summary>
    Overridable Function GetParam(ByRef I As Short, ByRef S As Short, ByRef P As Short, ByRef vValue As Object) As Integer

    End Function

    Overridable Function SetParam(ByRef I As Short, ByRef S As Short, ByRef P As Short, ByRef vNewValue As Object) As Integer

    End Function

    Overridable Function LoadPIF(ByRef sDatFile As String) As Integer

    End Function

    Overridable Function SavePIF(ByRef szDatFile As String) As Integer

    End Function

    Overridable Function GetPOffset(ByRef I As Short, ByRef S As Short, ByRef P As Short, ByRef vValue As Object) As Integer

    End Function

    Overridable Function calcOffsetToParameter(ByRef I As Short, ByRef S As Short) As Integer

    End Function

    ''' <summary>
    ''' The four collections are ByRef, so an override can fill or replace the caller's collections.
    ''' </summary>
    Overridable Function PRSCheck(ByRef CaseNo As Short, ByRef Page As Collection, ByRef Parameter As Collection, ByRef Item As Collection, ByRef [Entry] As Collection) As Integer

    End Function

    Overridable Sub Destroy()

    End Sub

End Class
