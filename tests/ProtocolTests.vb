Imports elnevo

Public Class ProtocolTests

    <Fact>
    Public Sub WhoFrameCarriesItsLengthAndCrc()
        Dim trama() As Byte = Ui.Run(Function() ModComunicaciones.MontarTramaWho())
        Dim esperado() As Byte = {&H40, &H57, &H48, &H4F, &H15, &H2C, &H53, &H43, &H43, &H52, &H44, &H2C,
                                  &H30, &H2E, &H30, &H2E, &H31, &H31, &H2C, &H75, &HA8}
        ' The last two bytes are the CRC, high byte first, as the next assert checks against
        ' &H75A8.
        Assert.Equal(esperado, trama)
        Dim copia() As Byte = CType(trama.Clone(), Byte())
        ' The CRC is computed on a clone, so trama itself stays as it was compared above.
        Assert.Equal(CUShort(&H75A8), ModComun.CalcularCRC16(copia, copia.Length - 3, False))
    End Sub

    ''' <summary>Degrees, minutes, the minutes' first four decimals in two bytes, the direction.</summary>
    <Fact>
    Public Sub CoordinateMinutesKeepTheirDecimalsWhateverTheirNumber()
        ' 15.4660 gives 4660 = &H1234, bytes 18 and 52. 15.5 pads to 5000 = &H1388, bytes 19 and
        ' 136. 59 gives 0 and 0. The last byte is the letter's character code: 78 for N, 87 for W.
        Assert.Equal(New Byte() {43, 15, 18, 52, 78}, ModComun.CoordenadasGeograficasToBytes("43", "15.4660", "N"))
        Assert.Equal(New Byte() {43, 15, 19, 136, 78}, ModComun.CoordenadasGeograficasToBytes("43", "15.5", "N"))
        Assert.Equal(New Byte() {8, 59, 0, 0, 87}, ModComun.CoordenadasGeograficasToBytes("8", "59", "W"))
    End Sub

End Class
