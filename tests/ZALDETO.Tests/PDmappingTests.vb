''' <summary>
''' Checks how clsPDmapping translates between rows and their data codes. The table has 33 rows, 0
''' to 32, and row n reads "n byte" with the one-byte code n. GetIdx maps a code back to its row.
''' The code &amp;H21, one past the last row, gives -1. Data of length 0 or 2 throws
''' ArgumentOutOfRangeException. Four bytes are read most significant first, so {0, 0, 0, &amp;H10}
''' gives row 16.
''' </summary>
Public Class PDmappingTests

    <Fact>
    Public Sub EachRowCarriesItsByteCountAsCode()
        Dim map As New ZALDETO.ucIOMI.clsPDmapping
        Assert.Equal(33, map.length)
        For row As Integer = 0 To map.length - 1
            Assert.Equal(row & " byte", map.GetText(row))
            Assert.Equal(New Byte() {CByte(row)}, map.GetData(row))
            Assert.Equal(row, map.GetIdx(map.GetData(row)))
        Next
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
