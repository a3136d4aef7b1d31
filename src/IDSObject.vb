''' <summary>
''' Defines an overridable value object identified by a Key and by three integers I, S and P, with
''' hooks for mouse and key input, clicks, validation and serialization. Copy takes key, value,
''' parent and I, S, P from another instance through the overridable properties, and Destroy clears
''' the parent reference. The base properties store nothing, so both take effect only through a
''' subclass's property overrides.
''' </summary>
Public Class IDSObject

    Private mParent As Object
    Private mValue As Object

    ''' <summary>
    ''' Numbering is positional, so a type added anywhere but the end changes the listed numbers of
    ''' the types after it.
    ''' </summary>
    Enum eDSObjTypes
        eDSList          '0
        eDSBool          '1
        eDSString        '2
        eDSHolidayIndex  '3
        eDSTime          '4
        eDSInteger       '5
        eDSExternal      '6
        eDSMappedString  '7
        eDSRange         '8
        eDSReportAll     '9
        eDSAreaScope     '10
        eDSCustom        '11
        eDSDate          '12
        eDSYearDate      '13
        eDSDynamicList   '14
    End Enum

    Overridable Sub Click(ByVal OwnerForm As Object, ByVal Top As Long, ByVal Left As Long, ByVal Width As Long, ByVal Height As Long)

    End Sub

    ''' <summary>
    ''' Key is assigned before Value and Parent, so an overriding Value setter can already read the
    ''' new Key. Nothing is assigned to Copy, so it returns 0.
    ''' </summary>
    Overridable Function Copy(ByVal dsTemp As IDSObject) As Long

        Key = dsTemp.Key
        Value = dsTemp.Value
        Parent = dsTemp.Parent
        I = dsTemp.I
        S = dsTemp.S
        P = dsTemp.P

    End Function

    Overridable Sub DblClick(ByVal OwnerForm As Object, ByVal Top As Long, ByVal Left As Long, ByVal Width As Long, ByVal Height As Long)

    End Sub

    ''' <summary>
    ''' The stream arrives as Object; here DeSerialize returns 0 and Serialize returns Nothing.
    ''' </summary>
    Function DeSerialize(ByVal Stream As Object) As Long

    End Function

    Function Destroy() As Long

        ' Clearing goes through the Parent property, so an override can drop whatever it stores;
        ' the function returns 0.
        Parent = Nothing

    End Function

    Sub KeyDown(ByVal KeyCode As Integer, ByVal Shift As Integer)

    End Sub

    Sub KeyPress(ByVal KeyAscii As Integer)

    End Sub

    Sub KeyUp(ByVal KeyCode As Integer, ByVal Shift As Integer)

    End Sub

    Sub MouseDown(ByVal Button As Integer, ByVal Shift As Integer, ByVal X As Single, ByVal Y As Single)

    End Sub

    Sub MouseMove(ByVal Button As Integer, ByVal Shift As Integer, ByVal X As Single, ByVal Y As Single)

    End Sub

    Sub MouseUp(ByVal Button As Integer, ByVal Shift As Integer, ByVal X As Single, ByVal Y As Single)

    End Sub

    Overridable Property Parent() As Object
        Get

        End Get
        Set(ByVal value As Object)

        End Set
    End Property

    Function Serialize() As Object

    End Function

    Overridable Function Validate() As Long

    End Function

    Overridable Property Value() As Object
        Get

        End Get
        Set(ByVal value As Object)

        End Set
    End Property

    Overridable Property m_ReadOnly() As Boolean
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Overridable Property Color() As Integer
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Overridable Property DisplayValue() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Overridable Property Visible() As Boolean
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Overridable Property Key() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Overridable Property I() As Integer
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Overridable Property S() As Integer
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Overridable Property P() As Integer
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property


    ''' <summary>
    ''' Copy does not touch IsDirty, Color, DisplayValue, Visible or m_ReadOnly, so the target keeps
    ''' its own values for these.
    ''' </summary>
    Overridable Property IsDirty() As Boolean
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

End Class
