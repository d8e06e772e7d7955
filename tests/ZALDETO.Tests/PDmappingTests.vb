Public Class PDmappingTests

    <Fact>
    Public Sub RowCodeAndIndexRoundTrip()
        Dim map As New ZALDETO.ucIOMI.clsPDmapping
        Assert.Equal(33, map.length)
        Assert.Equal(New Byte() {5}, map.GetData(5))
        Assert.Equal(5, map.GetIdx(map.GetData(5)))
    End Sub

    <Fact>
    Public Sub UnknownCodeGivesMinusOne()
        Assert.Equal(-1, New ZALDETO.ucIOMI.clsPDmapping().GetIdx(New Byte() {&H21}))
    End Sub

    <Fact>
    Public Sub DataOfOtherLengthThrows()
        Dim map As New ZALDETO.ucIOMI.clsPDmapping
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() map.GetIdx(New Byte() {0, 1}))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() map.GetIdx(New Byte() {}))
    End Sub

    <Fact>
    Public Sub FourBytesReadMostSignificantFirst()
        Assert.Equal(16, New ZALDETO.ucIOMI.clsPDmapping().GetIdx(New Byte() {0, 0, 0, &H10}))
    End Sub
End Class
