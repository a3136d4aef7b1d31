''' <summary>
''' Uses a test subclass of IDSObject to check that the base Copy and Destroy work through the
''' overridable members. Copy returns 0 and carries Key, Value, Parent, I, S and P over from the
''' source. The Value setter records Parent at the moment it runs, and that record shows the old
''' parent. So Value is assigned before Parent is replaced. After Destroy, Parent is Nothing.
''' </summary>
Public Class DSObjectTests

    Private Class TestObject
        Inherits IDSObject

        Private mValue As Object
        Public ParentWhenValueSet As Object

        Public Overrides Property Key() As String

        Public Overrides Property Value() As Object
            Get
                Return mValue
            End Get
            Set(ByVal value As Object)
                ParentWhenValueSet = Parent
                mValue = value
            End Set
        End Property

        Public Overrides Property Parent() As Object

        Public Overrides Property I() As Integer

        Public Overrides Property S() As Integer

        Public Overrides Property P() As Integer
    End Class

    <Fact>
    Public Sub CopyAndDestroyGoThroughOverrides()
        Dim oldParent As New Object, newParent As New Object
        Dim source As New TestObject With {.Key = "K", .Value = 5, .Parent = newParent, .I = 1, .S = 2, .P = 3}
        Dim target As New TestObject With {.Parent = oldParent}
        Dim obj As IDSObject = target

        Assert.Equal(0L, obj.Copy(source))
        Assert.Equal("K", target.Key)
        Assert.Equal(5, target.Value)
        Assert.Same(newParent, target.Parent)
        Assert.Equal({1, 2, 3}, {target.I, target.S, target.P})
        Assert.Same(oldParent, target.ParentWhenValueSet)

        obj.Destroy()
        Assert.Null(target.Parent)
    End Sub

End Class
