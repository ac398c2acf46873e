' Drives the damper and duct view of the form: scrolling the damper bar calls sturing_kleppen,
' which wipes the three damper panels, rotates each damper blade from its stored endpoints in org
' and redraws it, then splits the supply mass flow into recirculated and exhausted parts shown in
' kg/s and m³. The unit-6 scroll bars feed temperature and relative humidity into obj_munit6a and
' display the absolute humidity and enthalpy read back after its berekening call. The
' teken_kanalen routines draw the duct layout for each system variant as a chain of blue arrows on
' munits, most segments starting where the previous one ended. Counters, angles and coordinates
' are form-level fields shared by all these routines, so each call overwrites the values another
' left behind.
Option Strict Off
Option Explicit On
Imports System.Drawing

Partial Public Class Form4
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Scroll value is hundredths of relative humidity, so 65 becomes 0.65 and the label shows 65
    ''' %.
    ''' </summary>
    Private Sub hsb_unit6_rv_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles hsb_unit6_rv.Scroll

        obj_munit6a.rel_vocht = hsb_unit6_rv.Value / 100

        Lbl_UNIT6a_rv.Text = (obj_munit6a.rel_vocht * 100) & " %"

        obj_munit6a.rel_vocht = hsb_unit6_rv.Value / 100
        ' ntb is reset to 0 before each calculation; abs_vocht and enthalpie are read back from
        ' obj_munit6a once berekening returns.
        obj_munit6a.ntb = 0
        obj_munit6a.berekening(obj_munit6a.luchtdruk, obj_munit6a.temp, obj_munit6a.rel_vocht, obj_munit6a.abs_vocht, obj_munit6a.ntb, obj_munit6a.enthalpie)

        Lbl_UNIT6a_abs.Text = Math.Round(obj_munit6a.abs_vocht, 2) & " g/kg "
        Lbl_UNIT6a_ekj.Text = Math.Round(obj_munit6a.enthalpie, 2) & " kJ"

    End Sub
    Private Sub hsb_kleppen_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles hsb_kleppen.Scroll

        sturing_kleppen()
        
    End Sub
    ''' <summary>
    ''' Redraws every damper blade at the angle set by hsb_kleppen and recomputes the fresh,
    ''' recirculated and exhaust air flows from hsb_kleppen and hsb_flow.
    ''' </summary>
    Private Sub sturing_kleppen()

        ' The servo label shows the complement of the bar, so bar 30 reads 70%.
        lbl_klep_servo.Text = 100 - hsb_kleppen.Value & "%"

        h = hsb_kleppen.Value
        ' Blade angle in degrees: bar 0 gives 9.8, bar 100 gives 79.8, so blades never lie fully
        ' flat or fully upright.
        h = (h + 14) * 0.7
        ' Panels are filled white first, because lines drawn through CreateGraphics are not kept
        ' and the old blade positions would otherwise stay visible.
        wis_kleppen()

        t = 1
        ' Dampers 1 to max_klep-1 turn with the bar value; org(t,1..2) and org(t,3..4) hold the
        ' two blade endpoints.
        Do While t <= max_klep - 1
            X = org(t, 1)
            Y = org(t, 2)
            ' The pivot lies half the absolute endpoint distance past the first endpoint on each
            ' axis, which is the blade centre when the second endpoint lies right of and below the
            ' first.
            xd = org(t, 1) + Math.Abs(org(t, 1) - org(t, 3)) / 2
            yd = org(t, 2) + Math.Abs(org(t, 2) - org(t, 4)) / 2
            alpha = h / 180 * Math.PI

            ' The rotated point comes back through xnieuw and ynieuw, so it is copied out before
            ' the second endpoint reuses them.
            roteren(X, Y, xd, yd, alpha, xnieuw, ynieuw)

            x1 = xnieuw
            y1 = ynieuw

            X = org(t, 3)
            Y = org(t, 4)

            roteren(X, Y, xd, yd, alpha, xnieuw, ynieuw)

            x2 = xnieuw
            y2 = ynieuw


            ' The same blade is drawn on both kleppen_1 and kleppen_2, with its start shifted 3
            ' pixels left.
            teken_kleppen1(x1 - 3, y1, x2, y2)
            teken_kleppen2(x1 - 3, y1, x2, y2)

            t = t + 1
        Loop


        ' Dampers max_klep to 11 use the inverted bar value, so they close as the others open; bar
        ' 30 gives (70+14)*0.7 = 58.8 degrees here.
        t = max_klep
        Do While t <= 11
            h = 100 - hsb_kleppen.Value
            h = (h + 14) * 0.7
            X = org(t, 1)
            Y = org(t, 2)
            xd = org(t, 1) + Math.Abs(org(t, 1) - org(t, 3)) / 2
            yd = org(t, 2) + Math.Abs(org(t, 2) - org(t, 4)) / 2
            alpha = h / 180 * Math.PI

            roteren(X, Y, xd, yd, alpha, xnieuw, ynieuw)

            x1 = xnieuw
            y1 = ynieuw

            X = org(t, 3)
            Y = org(t, 4)

            roteren(X, Y, xd, yd, alpha, xnieuw, ynieuw)

            x2 = xnieuw
            y2 = ynieuw


            ' These blades are drawn only on kleppen_3.
            teken_kleppen3(x1, y1, x2, y2)

            t = t + 1
        Loop
        ' Supply flow is hsb_flow/10; recirculated and outside parts split it by the bar value,
        ' e.g. flow 20 and bar 30 give 2, 0.6 and 1.4 kg/s.
        qm_toev = hsb_flow.Value / 10
        fra_qm_toev.Text = qm_toev & " kg /s"
        qm_rec = hsb_kleppen.Value / 1000 * hsb_flow.Value

        lbl_qm_rec.Text = qm_rec & " kg/s"

        qm_buit = (100 - hsb_kleppen.Value) / 1000 * hsb_flow.Value
        lbl_qm_buit.Text = qm_buit & " kg /s"
        ' m³  
        lbl_qm_buit_m3.Text = Math.Round(qm_buit / 1.2, 2) & " m³/s"
        ' Volume flow divides the mass flow by 1.2 kg per m³; multiplying by 3600 turns m³/s into
        ' m³/h.
        lbl_qm_buit_m3_h.Text = Math.Round(qm_buit / 1.2 * 3600, 2) & " m³/h"
        ' Exhaust flow uses the same formula as the outside-air flow, so both always show the same
        ' value.
        qm_afv = (100 - hsb_kleppen.Value) / 1000 * hsb_flow.Value
        lbl_qm_afv.Text = qm_afv & " kg /s"
        lbl_qm_afv_m3.Text = Math.Round(qm_afv / 1.2, 2) & " m³/s"
        lbl_qm_afv_m3_h.Text = Math.Round(qm_afv / 1.2 * 3600, 2) & " m³/h"

    End Sub
    ''' <summary>
    ''' Copies the current outside-air state from obj_buiten into its labels, rounding humidity and
    ''' enthalpy to 2 decimals and pressure to 1.
    ''' </summary>
    Public Sub tekst_bunit()
        lbl_mbUNIT_TEMP.Text = obj_buiten.temp & " 'C"
        lbl_mbUNIT_rv.Text = Math.Round(obj_buiten.rel_vocht * 100, 2) & " %RV"
        lbl_mbUNIT_abs.Text = Math.Round(obj_buiten.abs_vocht, 2) & " g/kg"
        lbl_MBUNIT_ekj.Text = Math.Round(obj_buiten.enthalpie, 2) & " kJ"
        lbl_mbUNIT_ld.Text = Math.Round(obj_buiten.luchtdruk, 1) & " mBar"
        lbl_mbUNIT_hoogte.Text = obj_buiten.hoogte & " Meter"

    End Sub

    ''' <summary>
    ''' Draws a 2-pixel blue line on kleppen_1; teken_kleppen2 and teken_kleppen3 do the same on
    ''' kleppen_2 and kleppen_3.
    ''' </summary>
    Public Sub teken_kleppen1(ByVal x1 As Object, ByVal y1 As Object, ByVal x2 As Object, ByVal y2 As Object)
        Dim graphic As Graphics
        Dim mypen As New Pen(Color.Blue, 2)

        graphic = kleppen_1.CreateGraphics
        graphic.DrawLine(mypen, x1, y1, x2, y2)

        graphic.Dispose()
        mypen.Dispose()

    End Sub

    Public Sub teken_kleppen2(ByVal x1 As Object, ByVal y1 As Object, ByVal x2 As Object, ByVal y2 As Object)
        Dim graphic As Graphics
        Dim mypen As New Pen(Color.Blue, 2)

        graphic = kleppen_2.CreateGraphics
        graphic.DrawLine(mypen, x1, y1, x2, y2)

        graphic.Dispose()
        mypen.Dispose()

    End Sub
    Public Sub teken_kleppen3(ByVal x1 As Object, ByVal y1 As Object, ByVal x2 As Object, ByVal y2 As Object)
        Dim graphic As Graphics
        Dim mypen As New Pen(Color.Blue, 2)

        graphic = kleppen_3.CreateGraphics
        graphic.DrawLine(mypen, x1, y1, x2, y2)

        graphic.Dispose()
        mypen.Dispose()

    End Sub
    ''' <summary>
    ''' Draws a 2-pixel white line on munits, painting over a line on the white background.
    ''' </summary>
    Public Sub wis_lijn1(ByVal x1 As Object, ByVal y1 As Object, ByVal x2 As Object, ByVal y2 As Object)
        Dim graphic As Graphics
        Dim mypen As New Pen(Color.White, 2)

        graphic = munits.CreateGraphics
        graphic.DrawLine(mypen, x1, y1, x2, y2)

        graphic.Dispose()

    End Sub
    Public Sub wis_lijn2(ByVal x1 As Object, ByVal y1 As Object, ByVal x2 As Object, ByVal y2 As Object)
        Dim graphic As Graphics
        Dim mypen As New Pen(Color.White, 2)

        graphic = munits.CreateGraphics
        graphic.DrawLine(mypen, x1, y1, x2, y2)

        graphic.Dispose()

    End Sub
    ''' <summary>
    ''' Blanks all three damper panels over their full size before the blades are redrawn.
    ''' </summary>
    Sub wis_kleppen()
        Dim graphic As Graphics

        graphic = kleppen_1.CreateGraphics
        graphic.FillRectangle(Brushes.White, 0, 0, kleppen_1.Width, kleppen_1.Height)
        graphic.Dispose()

        graphic = kleppen_2.CreateGraphics
        graphic.FillRectangle(Brushes.White, 0, 0, kleppen_2.Width, kleppen_2.Height)
        graphic.Dispose()

        graphic = kleppen_3.CreateGraphics
        graphic.FillRectangle(Brushes.White, 0, 0, kleppen_3.Width, kleppen_3.Height)

        graphic.Dispose()
    End Sub
    ''' <summary>
    ''' A 90-pixel white pen paints a wide white band on munits along the given segment.
    ''' </summary>
    Public Sub teken_lijnen(ByVal x1 As Object, ByVal y1 As Object, ByVal x2 As Object, ByVal y2 As Object)
        Dim graphic As Graphics
        Dim mypen As New Pen(Color.White, 90)

        graphic = munits.CreateGraphics
        graphic.DrawLine(mypen, x1, y1, x2, y2)

        graphic.Dispose()


    End Sub
	''' <summary>
	''' End stops the whole application immediately, without the normal form closing events.
	''' </summary>
	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        End
    End Sub
	Private Sub Button2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        sturing_kleppen()

    End Sub

    ''' <summary>
    ''' Pressure is fixed at 1013 and temperature is tenths of a degree, so bar value 215 gives
    ''' 21.5; humidity is re-read so both bars feed one consistent calculation.
    ''' </summary>
    Private Sub hsb_unit6_t_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles hsb_unit6_t.Scroll

        obj_munit6a.luchtdruk = 1013
        obj_munit6a.temp = hsb_unit6_t.Value / 10
        obj_munit6a.rel_vocht = hsb_unit6_rv.Value / 100
        obj_munit6a.ntb = 0
        obj_munit6a.berekening(obj_munit6a.luchtdruk, obj_munit6a.temp, obj_munit6a.rel_vocht, obj_munit6a.abs_vocht, obj_munit6a.ntb, obj_munit6a.enthalpie)
        Lbl_UNIT6a_abs.Text = Math.Round(obj_munit6a.abs_vocht, 2) & " g/kg "
        Lbl_UNIT6a_ekj.Text = Math.Round(obj_munit6a.enthalpie, 2) & " kJ"


    End Sub
    ''' <summary>
    ''' Draws the duct route for the heat-recovery layout: a horizontal run along half the outside
    ''' unit's height, then a vertical run at 15 pixels right of fra_unit5 to the centre line of
    ''' munit6a, then back toward fra_unit8.
    ''' </summary>
    Sub teken_kanalen_wtw()

        x1 = mbuitenunit.Left + mbuitenunit.Width
        y1 = 0.5 * mbuitenunit.Height
        x2 = kleppen_1.Left
        y2 = y1
        teken_pijl_blauw(munits, x1, y1, x2, y2)

        ' Each segment starts at the previous end point, so the arrows form one unbroken path.
        x1 = x2
        x2 = munit3.Left
        teken_pijl_blauw(munits, x1, y1, x2, y2)

        x1 = x2
        x2 = fra_unit5.Left + fra_unit5.Width + 15
        teken_pijl_blauw(munits, x1, y1, x2, y2)

        ' up

        x1 = fra_unit5.Left + fra_unit5.Width + 15
        x2 = x1
        y1 = 0.5 * mbuitenunit.Height

        y2 = munit6a.Top + 0.5 * munit6a.Height
        teken_pijl_blauw(munits, x1, y1, x2, y2)

        y1 = y2
        x2 = fra_wtw_a.Left + fra_wtw_a.Width
        teken_pijl_blauw(munits, x1, y1, x2, y2)

        x1 = x2
        x2 = fra_unit8.Left + fra_unit8.Width
        teken_pijl_blauw(munits, x1, y1, x2, y2)

    End Sub
    ''' <summary>
    ''' Cross-flow variant: the duct splits after fra_unit1a, runs diagonally down to munit3's
    ''' centre line, back up to the top line and finally through a bypass to fra_unit8.
    ''' </summary>
    Sub teken_kanalen_kruisstroom()

        x1 = mbuitenunit.Left + mbuitenunit.Width
        y1 = 0.5 * mbuitenunit.Height
        x2 = kleppen_1.Left
        y2 = y1
        teken_pijl_blauw(munits, x1, y1, x2, y2)

        x1 = x2
        x2 = fra_unit1a.Left
        teken_pijl_blauw(munits, x1, y1, x2, y2)

        ' This segment starts fresh 10 pixels right of GroupBox3 instead of continuing the
        ' previous arrow.
        x1 = GroupBox3.Left + GroupBox3.Width + 10
        y1 = 0.5 * mbuitenunit.Height
        x2 = munit3.Left - 10
        y2 = munit3.Top + 0.5 * munit3.Height
        teken_pijl_blauw(munits, x1, y1, x2, y2)

        x1 = x2

        y1 = y2
        x2 = fra_unit5.Left + fra_unit5.Width + 15
        teken_pijl_blauw(munits, x1, y1, x2, y2)


        x1 = x2
        y1 = y2
        y2 = 0.5 * mbuitenunit.Height
        teken_pijl_blauw(munits, x1, y1, x2, y2)


        x1 = x2
        y1 = y2
        x2 = munit6a.Left - 15

        teken_pijl_blauw(munits, x1, y1, x2, y2)

        x1 = x2
        y1 = y2
        x2 = munit6a.Left - 15


        teken_pijl_blauw(munits, x1, y1, x2, y2)

        '1blok bypass
        x1 = x2
        ' Bypass leg runs diagonally to 10 pixels left of fra_unit7b at fra_unit8's centre height.
        y1 = y2
        x2 = fra_unit7b.Left - 10
        y2 = fra_unit8.Top + 0.5 * fra_unit8.Height

        teken_pijl_blauw(munits, x1, y1, x2, y2)

        x1 = x2
        y1 = y2
        x2 = fra_unit8.Left + fra_unit8.Width
        teken_pijl_blauw(munits, x1, y1, x2, y2)
        'pijl wtw
        xs = (GroupBox5.Left + 0.5 * ((munit6a.Left - GroupBox5.Left) + GroupBox5.Width))
        ys = 0.5 * (0.5 * mbuitenunit.Height + munit3.Top + 0.5 * munit3.Height)
        x1 = xs
        x2 = xs + 40
        y1 = ys - 40
        y2 = ys

        ' The 80-by-80 square has its top-left at (xs-40, ys-40), so it is centred on (xs, ys).
        teken_vierkant_zwart(munits, x1 - 40, y1, 80, 80)

    End Sub
    ''' <summary>
    ''' Variant with pbx_kantherm: a loop runs from the box's top centre down to the duct line, out
    ''' past fra_unit5, up to munit6a's centre line and back into the box bottom, plus straight runs
    ''' in and out of the box.
    ''' </summary>
    Sub teken_kanalen_kantherm()


        x1 = pbx_kantherm.Left + 0.5 * pbx_kantherm.Width

        x2 = x1
        y1 = pbx_kantherm.Top
        y2 = 0.5 * mbuitenunit.Height
        teken_pijl_blauw(munits, x1, y1, x2, y2)


        y1 = 0.5 * mbuitenunit.Height

        x2 = fra_unit5.Left + fra_unit5.Width + 15
        y2 = y1
        teken_pijl_blauw(munits, x1, y1, x2, y2)

        ' up

        x1 = fra_unit5.Left + fra_unit5.Width + 15
        x2 = x1
        y1 = 0.5 * mbuitenunit.Height

        y2 = munit6a.Top + 0.5 * munit6a.Height
        teken_pijl_blauw(munits, x1, y1, x2, y2)
        y1 = y2

        x2 = pbx_kantherm.Left + 0.5 * pbx_kantherm.Width

        teken_pijl_blauw(munits, x1, y1, x2, y2)

        y2 = pbx_kantherm.Top + pbx_kantherm.Height
        x1 = x2
        teken_pijl_blauw(munits, x1, y1, x2, y2)

        ' These two runs sit at the outside unit's Top plus half its height, unlike the earlier
        ' segments that use half its height alone.
        x1 = mbuitenunit.Width
        y1 = mbuitenunit.Top + 0.5 * mbuitenunit.Height
        x2 = pbx_kantherm.Left
        y2 = y1
        teken_pijl_blauw(munits, x1, y1, x2, y2)


        x1 = pbx_kantherm.Left + pbx_kantherm.Width
        y1 = mbuitenunit.Top + 0.5 * mbuitenunit.Height
        x2 = fra_unit8.Left
        y2 = y1
        teken_pijl_blauw(munits, x1, y1, x2, y2)


    End Sub

End Class
