''' <summary>
''' One air state of the air handling unit (Form4): a point of the air path with its values and
''' the settings of the section that makes it.
''' </summary>
Public Class cls_unit
    Public temp As Double         ' droge bol 'C
    Public rel_vocht As Double    ' relatieve vochtigheid, fractie (0.55 = 55 %RV)
    Public abs_vocht As Double    ' absolute vochtigheid g/kg
    Public ntb As Double          ' natte bol 'C
    Public enthalpie As Double    ' kJ/kg
    Public luchtdruk As Double    ' mBar
    Public dauwpunt As Double     ' 'C
    Public hoogte As Double       ' m
    Public kw As Double
    Public e_kw As Double
    Public cop As Double
    Public waarde As Double
    Public status As String

    ''' <summary>
    ''' Works out the state at luchtdruk (mBar) and temp ('C). With rel_vocht 0 the relative
    ''' humidity comes from abs_vocht (g/kg), otherwise abs_vocht comes from rel_vocht. The
    ''' enthalpy and the wet bulb are computed each time; the dew point goes to the module's dp.
    ''' The results stand in the fields of this unit.
    ''' </summary>
    Public Sub berekening(ByVal luchtdruk As Double, ByVal temp As Double, ByVal rel_vocht As Double, _
                          ByVal abs_vocht As Double, ByVal ntb As Double, ByVal enthalpie As Double)
        Dim p As Double = luchtdruk / 10   ' kPa
        Dim alfa As Double = 273.15 / (273.15 + temp)
        Dim ss As Double = 1 / alfa
        Dim ps, pa, pdamp, x, A, B, F As Double

        ' verzadigingsdruk in kPa, zoals in werkblad.berekening2
        If temp >= 0 Then
            ps = 10.79574 * (1 - alfa) - 5.028 * (Math.Log(ss) / Math.Log(10)) + 0.000150475 * (1 - 10 ^ (-8.2969 * (ss - 1))) + _
                 0.00042873 * (10 ^ (4.76955 * (1 - alfa)) - 1) - 0.213856
        Else
            ps = -9.096851 * (alfa - 1) - 3.56654 * (Math.Log(alfa) / Math.Log(10)) + 0.87682 * (1 - ss) - 0.213856
        End If
        pa = 10 ^ ps

        If rel_vocht = 0 Then
            x = abs_vocht / 1000
            pdamp = p / (1 + (18.016 / (x * 28.964)))
            rel_vocht = pdamp / pa
        Else
            pdamp = pa * rel_vocht
            x = 0.622 * pdamp / (p - pdamp)
        End If

        Me.rel_vocht = rel_vocht
        Me.abs_vocht = x * 1000
        Me.enthalpie = 1.006 * temp + x * (2500.6 + 1.864 * temp)

        ' natte bol
        A = 1.006 + (temp / 200000) + ((temp ^ 2) / 7550000)
        B = 1.8584 + (0.00010875 * temp) + (0.0000003083 * (temp ^ 2))
        F = (A * temp) + (2500.8 * x) + (B * x * temp)
        If rel_vocht = 1 Then
            Me.ntb = temp
        Else
            F = F - 9.439999
            Me.ntb = 0.580815 * F - 0.0041942 * F ^ 2 + 0.000016439 * F ^ 3 - 0.0000000052628600000000006 * F ^ 4
            If Me.ntb > temp Then Me.ntb = temp
        End If

        ' dauwpunt
        Dim C As Double = Math.Log(pa * 10 * 0.02953 * rel_vocht)
        dp = (((79.047 + (30.579 * C)) + (1.8893 * C ^ 2)) - 32) / 1.8
    End Sub
End Class
