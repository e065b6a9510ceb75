''' <summary>
''' The board's state as the program holds it, the conversions between a ten-bit word and one entry
''' a pin, and the board's driver functions.
''' </summary>
Module Module1

    ' One entry a pin; bit i of the word sent to the board is entry i.
    Public ddr(9) As Byte
    Public AdcE(9) As Byte
    Public Pwmen, Icpen, duty, flag As Integer

    ''' <summary>
    ''' Entry i of bits becomes bit i of value, for every entry of the array.
    ''' </summary>
    Public Sub dectobin(ByVal value As Integer, ByVal bits() As Byte)
        For i As Integer = 0 To bits.Length - 1
            bits(i) = (value >> i) And 1
        Next
    End Sub

    ''' <summary>
    ''' The reverse of dectobin: bit i of value is entry i of bits.
    ''' </summary>
    Public Sub bintodec(ByVal bits() As Byte, ByRef value As Integer)
        value = 0
        For i As Integer = 0 To bits.Length - 1
            value = value Or (CInt(bits(i)) << i)
        Next
    End Sub

    ' The board's driver library. Calls other than ComEL return 0 when done, 1 when the board
    ' is not connected.
    Public Declare Sub ComEL Lib "elboard" ()
    Public Declare Function config Lib "elboard" (ByVal dev As Integer, ByVal id As Integer, ByVal x As Integer, ByVal ddr As Integer, ByVal adce As Integer) As Integer
    Public Declare Function eeprom Lib "elboard" (ByVal dev As Integer, ByVal id As Integer, ByVal address As Integer, ByVal value As Integer) As Integer
    Public Declare Function getinportsab Lib "elboard" (ByVal dev As Integer, ByRef status As Integer, ByRef value As Integer) As Integer
    Public Declare Function setoutputportsab Lib "elboard" (ByVal dev As Integer, ByVal value As Integer) As Integer
    Public Declare Function readadc Lib "elboard" (ByVal dev As Integer, ByVal id As Integer, ByVal channel As Integer, ByRef volts As Single) As Integer
    Public Declare Function setpwm Lib "elboard" (ByVal dev As Integer, ByVal mode As Integer, ByVal duty As Integer) As Integer
    Public Declare Function seticp Lib "elboard" (ByVal dev As Integer, ByVal mode As Integer, ByVal x As Integer) As Integer
    Public Declare Function geticp Lib "elboard" (ByVal dev As Integer, ByRef dutyRegister As Integer, ByRef frequency As Integer) As Integer

End Module
