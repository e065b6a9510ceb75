Imports WELRITRO

Public Class Module1Tests

    <Fact>
    Public Sub BitsAndWordAtBothEnds()
        Dim bits(9) As Byte
        ' bits(0) is the least significant bit: 512 = 2^9 sets only bits(9).
        Module1.dectobin(512, bits)
        Assert.Equal(New Byte() {0, 0, 0, 0, 0, 0, 0, 0, 0, 1}, bits)
        ' Preset to -1 so the assertion proves bintodec wrote the value.
        Dim value As Integer = -1
        Module1.bintodec(bits, value)
        Assert.Equal(512, value)

        ' 1023 = 2^10 - 1 fills all ten bits.
        Module1.dectobin(1023, bits)
        Assert.Equal(Enumerable.Repeat(CByte(1), 10), bits)
        Module1.bintodec(bits, value)
        Assert.Equal(1023, value)

        ' Reuses the all-ones array, so zero must clear every bit.
        Module1.dectobin(0, bits)
        Module1.bintodec(bits, value)
        Assert.Equal(0, value)
    End Sub

End Class
