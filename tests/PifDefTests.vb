''' <summary>
''' Checks that ByRef parameters declared on IPifDef carry values back through a base reference.
''' GetParam packs I, S and P as I*100+S*10+P, so 1, 2 and 3 yield 123. PifExtract replaces the
''' array with two bytes and advances offset by that length, from 4 to 6.
''' </summary>
Public Class PifDefTests

    Private Class TestPif
        Inherits IPifDef

        Public Overrides Function GetParam(ByRef I As Short, ByRef S As Short, ByRef P As Short, ByRef vValue As Object) As Integer
            vValue = I * 100 + S * 10 + P
            Return 0
        End Function

        Public Overrides Function PifExtract(ByRef ba As System.Array, ByRef offset As Integer) As Integer
            ba = New Byte() {9, 8}
            offset += ba.Length
            Return 0
        End Function
    End Class

    <Fact>
    Public Sub ByRefArgumentsReachTheCaller()
        Dim pif As IPifDef = New TestPif
        Dim value As Object = Nothing
        pif.GetParam(1S, 2S, 3S, value)
        Assert.Equal(123, value)

        Dim ba As System.Array = New Byte() {}
        Dim offset = 4
        pif.PifExtract(ba, offset)
        Assert.Equal(New Byte() {9, 8}, ba)
        Assert.Equal(6, offset)
    End Sub

End Class
