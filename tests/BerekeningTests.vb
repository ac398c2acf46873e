''' <summary>
''' The rules of cls_unit.berekening that every point of Form4 rests on.
''' </summary>
Public Class BerekeningTests
    ''' <summary>
    ''' Punt passes the unit's own fields back into berekening, so every expected value below comes
    ''' straight from the formulas in cls_unit at the given pressure (mBar), temperature, relative
    ''' humidity fraction and g/kg.
    ''' </summary>
    Private Shared Function Punt(ByVal luchtdruk As Double, ByVal temp As Double, ByVal rel_vocht As Double, ByVal abs_vocht As Double) As cls_unit
        Dim u As New cls_unit With {.luchtdruk = luchtdruk, .temp = temp, .rel_vocht = rel_vocht, .abs_vocht = abs_vocht}
        u.berekening(u.luchtdruk, u.temp, u.rel_vocht, u.abs_vocht, u.ntb, u.enthalpie)
        Return u
    End Function

    <Fact>
    Public Sub Vocht_uit_relatieve_vochtigheid_met_dauwpunt_en_natte_bol()
        Dim u = Punt(1013, 20, 0.5, 0)
        Assert.Equal(7.264, u.abs_vocht, 3)
        Assert.Equal(38.554, u.enthalpie, 3)
        Assert.Equal(13.76, u.ntb, 2)
        ' dp is the module's dew point, which berekening writes as a side effect, so it holds the
        ' value of the last Punt call only.
        Assert.Equal(9.26, dp, 2)
        Assert.Equal(0.5, u.rel_vocht)
    End Sub

    <Fact>
    Public Sub Relatieve_vochtigheid_uit_vocht_ook_boven_verzadiging()
        Assert.Equal(0.5, Punt(1013, 20, 0, 7.264).rel_vocht, 3)
        Dim nat = Punt(1013, 20, 0, 20)
        ' With rel_vocht 0 the humidity comes from 20 g/kg and is not capped, so it reads 1.349,
        ' above saturation, while abs_vocht stays 20.
        Assert.Equal(1.349, nat.rel_vocht, 3)
        Assert.Equal(20, nat.abs_vocht, 6)
        ' saturated: the wet bulb is the dry bulb
        Assert.Equal(20, Punt(1013, 20, 1, 0).ntb)
    End Sub

    <Fact>
    Public Sub Lagere_luchtdruk_en_vorst()
        ' Lower pressure gives more g/kg at the same relative humidity, since x =
        ' 0.622·pdamp/(p−pdamp) with a smaller p: 4.815 at 913 mBar against 4.336 at 1013.
        Assert.Equal(4.815, Punt(913, 12, 0.5, 0).abs_vocht, 3)
        Assert.Equal(4.336, Punt(1013, 12, 0.5, 0).abs_vocht, 3)
        ' At -5 'C berekening takes its below-zero saturation formula.
        Dim vorst = Punt(1013, -5, 0.8, 0)
        Assert.Equal(1.98, vorst.abs_vocht, 2)
        Assert.Equal(-8.05, dp, 2)
    End Sub
End Class
