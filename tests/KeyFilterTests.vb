Imports System.Reflection
Imports elnevo

''' <summary>
''' The key filters of the configuration and IoT panels, raised through each field's own KeyPress.
''' </summary>
Public Class KeyFilterTests

    ''' <summary>Raises KeyPress on the control as a typed key does; gives the key the field gets,
    ''' or Nothing when the key is refused.</summary>
    Private Shared Function Teclear(campo As Control, tecla As Char) As Char?
        ' OnKeyPress is protected, so it is reached by reflection. Invoking it runs the KeyPress
        ' handlers attached to the field, the same path a typed key takes. A handler that sets
        ' Handled makes the result Nothing, and one that rewrites KeyChar shows up as the returned
        ' character.
        Return Ui.Run(Function()
                          Dim e As New KeyPressEventArgs(tecla)
                          GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(campo, {e})
                          Return If(e.Handled, CType(Nothing, Char?), e.KeyChar)
                      End Function)
    End Function

    ''' <summary>
    ''' The separator the decimal fields accept, read on the UI thread. Malo, below, is the other
    ''' separator, which those fields swap for this one.
    ''' </summary>
    Private Shared ReadOnly Property Bueno As Char
        Get
            Return CChar(Ui.Run(Function() ModComun.mvarSimboloDecimalBueno))
        End Get
    End Property

    Private Shared ReadOnly Property Malo As Char
        Get
            Return CChar(Ui.Run(Function() ModComun.mvarSimboloDecimalMalo))
        End Get
    End Property

    <Fact>
    Public Sub WholeNumberFieldsRefuseBothDecimalSeparators()
        Dim c = ModConstantes.fConfiguracion, i = ModConstantes.fIOT
        ' Covers NumericUpDowns and text boxes alike. Each must drop both "." and "," but let a
        ' digit through unchanged.
        For Each campo As Control In {c.nudGpsHorarioVeranoMesIni, c.nudGpsHorarioVeranoMesFin, c.nudProTimeoutEfemerides,
                                      c.nudProMinutosSleepGps, c.nudProMinutosWakeUpGps, c.nudProMinSatelitesSincroGps,
                                      c.nudProAlPanelSolar, c.nudFotoOffsetSeguridad, c.nudGsmNumEstacion, c.txtComBluetoothPass,
                                      i.nudGsmCantidadSmsDia, i.nudGsmExt1_Temp, i.nudGsmExt2_Temp, i.nudGsmExt3_Temp,
                                      i.nudGsmOFF, i.nudGsmON, i.nudGsmServ_Puerto, i.txtGsmPIN, i.txtGsmPUK}
            Assert.Null(Teclear(campo, "."c))
            Assert.Null(Teclear(campo, ","c))
            Assert.Equal("7"c, Teclear(campo, "7"c))
        Next
    End Sub

    <Fact>
    Public Sub DecimalFieldsTakeTheMachinesSeparatorForTheWrongOne()
        Dim c = ModConstantes.fConfiguracion
        For Each campo As Control In {c.nudProCalidadMinGps, c.nudProAlarmaBateriaOFF, c.nudProAlarmaBateriaON,
                                      c.nudProPanelSolarActivado, c.nudProPanelSolarDesactivado}
            ' Typing the wrong separator yields the accepted one, and typing the accepted one
            ' leaves it as it is.
            Assert.Equal(Bueno, Teclear(campo, Malo))
            Assert.Equal(Bueno, Teclear(campo, Bueno))
        Next
    End Sub

    <Fact>
    Public Sub TheServerAddressTakesAPointForAComma()
        Dim campo = ModConstantes.fIOT.txtGsmServ_Direccion
        ' Here the swap goes one fixed way, comma to point, whatever the machine's separator is.
        Assert.Equal("."c, Teclear(campo, ","c))
        Assert.Equal("."c, Teclear(campo, "."c))
    End Sub

End Class
