' Simulates a mixed-air handling unit in which outside air, return air and a chain of configurable
' sections are each held in a shared obj_* object. Form4_Load reads the start-up scrollbar
' positions and derives the outside air pressure, the air mass flows and the first air states
' through berekening. It fills the labels, hides the template pictures and fills the combo boxes
' in the current language. It then sets default selections, which raises the SelectedIndexChanged
' handlers. Selecting a function for unit 3 sets its picture, scrollbar range and labels, and the
' scroll handlers then write the scaled scrollbar values back into the unit 3 and 4/5 objects.
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Pressure falls 1 mBar for every 9.6 m of altitude, rounded to one decimal. For example,
        ' a height of 96 gives 1013 − 10 = 1003.0, and a height of 0 gives 1013.0.
        obj_buiten.hoogte = hsb_mb_ld.Value
        obj_buiten.luchtdruk = Math.Round(1013 - obj_buiten.hoogte / 9.6, 1)
        Me.Text = str_versie & "Mixed_air_units         " & str_hoogte & " " & obj_buiten.hoogte & "  M        " & str_luchtdruk & obj_buiten.luchtdruk & " mBar "

        lbl_e_input2.Visible = False

        ' These hidden controls serve only as image sources: the unit 3 handler copies mkoelen,
        ' mverwarmen, mbevochtigen, mventilator, warmtepomp and mleeg into munit3_pic.
        mpomp.Visible = False
        warmtepomp.Visible = False
        mwarmtewiel.Visible = False
        mverwarmen.Visible = False
        mkoelen.Visible = False
        mbevochtigen.Visible = False
        mventilator.Visible = False

        mcondens_a.Visible = False
        mcondens_b.Visible = False
        mcondens_c.Visible = False
        kantherm_a.Visible = False
        kantherm_b.Visible = False
        warmtewiel_a.Visible = False
        warmtewiel_b.Visible = False

        warmtepomp_2.Visible = False
        heatexchange.Visible = False

        teken_model_wtw()

        pbx_munit1_c.Visible = False
        pbx_munit2b_c.Visible = False
        pbx_munit3_c.Visible = False
        pbx_munit4_c.Visible = False
        pbx_munit5_c.Visible = False
        pbx_munit7a_c.Visible = False

        pbx_min.Visible = False
        pbx_plus.Visible = False

        ' The section objects use a fixed 1013 rather than the altitude-derived pressure, so only
        ' obj_buiten depends on the height scrollbar.
        obj_munit1a.luchtdruk = 1013
        obj_munit1b.luchtdruk = 1013
        obj_munit2a.luchtdruk = 1013
        obj_munit2b.luchtdruk = 1013
        obj_munit3a.luchtdruk = 1013
        obj_munit3b.luchtdruk = 1013

        obj_munit4b.luchtdruk = 1013
        obj_munit5b.luchtdruk = 1013
        obj_munit6a.luchtdruk = 1013
        obj_munit6b.luchtdruk = 1013
        obj_munit7a.luchtdruk = 1013
        obj_munit7b.luchtdruk = 1013
        obj_munit8.luchtdruk = 1013
        obj_wtw_a.luchtdruk = 1013
        obj_wtw_b.luchtdruk = 1013

        ' The scrollbars hold integers: temperature is stored in tenths of a degree and humidity
        ' in percent. A value of 215 becomes 21.5 °C, and 60 becomes a fraction of 0.6.
        obj_buiten.temp = hsb_mb_t.Value / 10
        obj_buiten.rel_vocht = (hsb_mb_rv.Value / 100)
        ' The result is passed as obj_munit1a.ntb, not obj_buiten.ntb, so any value returned
        ' through that argument lands in unit 1a's object.
        obj_buiten.berekening(obj_buiten.luchtdruk, obj_buiten.temp, obj_buiten.rel_vocht, obj_buiten.abs_vocht, obj_munit1a.ntb, obj_buiten.enthalpie)

        mbuitenunit.Text = str_buitenunit
        fra_unit8.Text = str_afvoerunit
        tekst_bunit()

        ' Return air for unit 6a is scaled the same way. Its abs_vocht and ntb are set to zero
        ' before they go into berekening together with the new temperature and humidity.
        obj_munit6a.temp = hsb_unit6_t.Value / 10
        obj_munit6a.rel_vocht = hsb_unit6_rv.Value / 100
        obj_munit6a.abs_vocht = 0
        obj_munit6a.ntb = 0

        obj_munit6a.berekening(obj_munit6a.luchtdruk, obj_munit6a.temp, obj_munit6a.rel_vocht, obj_munit6a.abs_vocht, obj_munit6a.ntb, obj_munit6a.enthalpie)

        ' The labels are filled only after berekening has run on this object, with humidity and
        ' enthalpy rounded to two decimals.
        Lbl_UNIT6a_T.Text = obj_munit6a.temp & " 'C"
        Lbl_UNIT6a_abs.Text = (Math.Round(obj_munit6a.abs_vocht, 2) & " g/kg ")
        Lbl_UNIT6a_ekj.Text = Math.Round(obj_munit6a.enthalpie, 2) & " kJ"

        ' The scrollbar values are stored raw, without the divide-by-ten used elsewhere. Setting
        ' Cbo_unit3.SelectedIndex at the end of load replaces unit 3's value with Value/10.
        obj_munit3b.waarde = hsb_unit3_w.Value
        obj_munit4b.waarde = hsb_unit4_w.Value
        obj_munit5b.waarde = hsb_unit5_w.Value




        Lbl_mUNIT_3_WAARDE.Text = obj_munit3b.waarde & " C"
        Lbl_mUNIT_4_WAARDE.Text = obj_munit4b.waarde & " C"
        Lbl_mUNIT_5_WAARDE.Text = obj_munit5b.waarde & " g/Kg"

        wtw_rendement = Hsb_wtw_w.Value
        ' hsb_kleppen is the recirculation share in percent, so this label shows the remaining
        ' outside-air share. A value of 30 displays 70%.
        lbl_klep_servo.Text = (100 - hsb_kleppen.Value) & "%"
        lbl_wtw_waarde.Text = wtw_rendement
        Lbl_UNIT6a_T.Text = hsb_unit6_t.Value / 10 & " 'C"
        Lbl_UNIT6a_rv.Text = hsb_unit6_rv.Value & " %"


        ' With hsb_flow = 50 and hsb_kleppen = 30, supply is 5.0 kg/s, recirculation is 30/1000·50
        ' = 1.5 and outside air is 70/1000·50 = 3.5. The two shares always add up to flow/10, the
        ' supply flow.
        qm_toev = (hsb_flow.Value / 10)
        fra_qm_toev.Text = qm_toev & " kg /s"
        qm_rec = (hsb_kleppen.Value / 1000 * hsb_flow.Value)
        lbl_qm_rec.Text = qm_rec & " kg/s"
        qm_buit = ((100 - hsb_kleppen.Value) / 1000 * hsb_flow.Value)
        lbl_qm_buit.Text = qm_buit & " kg /s"
        ' The kg/s figures are divided by 1.2 to give the m³/s shown, then multiplied by 3600 for
        ' m³/h. For example, 3.5 kg/s gives 2.92 m³/s and 10500 m³/h.
        lbl_qm_buit_m3.Text = Math.Round((qm_buit / 1.2), 2) & " m³/s"
        lbl_qm_buit_m3_h.Text = Math.Round((qm_buit / 1.2 * 3600), 2) & " m³/h"
        ' Exhaust uses the same formula as outside air, so the exhaust flow always equals the
        ' fresh intake.
        qm_afv = ((100 - hsb_kleppen.Value) / 1000 * hsb_flow.Value)
        lbl_qm_afv.Text = qm_afv & " kg /s"
        lbl_qm_afv_m3.Text = Math.Round((qm_afv / 1.2), 2) & " m³/s"
        lbl_qm_afv_m3_h.Text = Math.Round((qm_afv / 1.2 * 3600), 2) & " m³/h"

        qm_toev_m3 = Math.Round((qm_toev / 1.2), 2)
        qm_toev_m3_h = Math.Round((qm_toev / 1.2 * 3600), 2)

        Lbl_qm_toev_m3.Text = qm_toev_m3 & " m³/s"
        Lbl_qm_toev_m3_h.Text = qm_toev_m3_h & " m³/h"

        ' COP scrollbars are in tenths as well, so 35 means a COP of 3.5. The COP labels are
        ' hidden here and become visible only when a unit is switched to heat pump mode.
        obj_munit3b.cop = hsb_unit3_w_cop.Value / 10
        Lbl_mUNIT_3_W_cop.Text = "cop=" & (hsb_unit3_w_cop.Value / 10)
        Lbl_mUNIT_3_W_cop.Visible = False
        obj_munit4b.cop = hsb_unit4_w_cop.Value / 10
        Lbl_mUNIT_4_W_cop.Text = "cop=" & (hsb_unit4_w_cop.Value / 10)
        Lbl_mUNIT_4_W_cop.Visible = False
        obj_munit5b.cop = hsb_unit5_w_cop.Value / 10
        Lbl_mUNIT_5_W_cop.Text = "cop=" & (hsb_unit5_w_cop.Value / 10)
        Lbl_mUNIT_5_W_cop.Visible = False

        obj_wtw_b.cop = Hsb_wtw_w_cop.Value / 10

        ' Unit 7b starts at the return-air temperature of unit 6a.
        obj_munit7b.temp = obj_munit6a.temp

        ' The org table is filled with fixed integers. Rows 1–5 hold (2, t·10, 30, t·10+5); for t
        ' = 3 that is (2, 30, 30, 35). Rows 6–11 hold ((t−5)·10, 1, (t−5)·10+5, 21); for t = 7
        ' that is (20, 1, 25, 21).
        For t = 1 To 5
            org(t, 1) = 2
            org(t, 2) = t * 10
            org(t, 3) = 30
            org(t, 4) = t * 10 + 5
        Next t
        For t = 6 To 11
            org(t, 1) = (t - 5) * 10
            org(t, 2) = 1
            org(t, 3) = (t - 5) * 10 + 5
            org(t, 4) = 21
        Next t

        ' Every language adds the seven items in the same order, so the indices mean the same
        ' thing in each language: 0 cool, 1 heat, 2 steam humidify, 3 water humidify, 4 fan, 5
        ' heat pump, 6 empty. The unit handlers and the scroll handlers select on these indices.
        Select Case (taal)
            Case 0
                Cbo_unit3.Items.Add("Koelen")
                Cbo_unit3.Items.Add("Verwarmen")
                Cbo_unit3.Items.Add("Bev:stoom")
                Cbo_unit3.Items.Add("Bev:water")
                Cbo_unit3.Items.Add("Ventilator")
                Cbo_unit3.Items.Add("Warmtepomp")
                Cbo_unit3.Items.Add("Leeg")

                Cbo_unit4.Items.Add("Koelen")
                Cbo_unit4.Items.Add("Verwarmen")
                Cbo_unit4.Items.Add("Bev:stoom")
                Cbo_unit4.Items.Add("Bev:water")
                Cbo_unit4.Items.Add("Ventilator")
                Cbo_unit4.Items.Add("Warmtepomp")
                Cbo_unit4.Items.Add("Leeg")

                Cbo_unit5.Items.Add("Koelen")
                Cbo_unit5.Items.Add("Verwarmen")
                Cbo_unit5.Items.Add("Bev:stoom")
                Cbo_unit5.Items.Add("Bev:water")
                Cbo_unit5.Items.Add("Ventilator")
                Cbo_unit5.Items.Add("Warmtepomp")
                Cbo_unit5.Items.Add("Leeg")

            Case 1
                Cbo_unit3.Items.Add("Cool")
                Cbo_unit3.Items.Add("Heating")
                Cbo_unit3.Items.Add("Hum:steam")
                Cbo_unit3.Items.Add("Hum:water")
                Cbo_unit3.Items.Add("Ventilator")
                Cbo_unit3.Items.Add("heatpump")
                Cbo_unit3.Items.Add("Empty")

                Cbo_unit4.Items.Add("Cool")
                Cbo_unit4.Items.Add("Heating")
                Cbo_unit4.Items.Add("Hum:steam")
                Cbo_unit4.Items.Add("Hum:water")
                Cbo_unit4.Items.Add("Ventilator")
                Cbo_unit4.Items.Add("Heatpump")
                Cbo_unit4.Items.Add("Empty")

                Cbo_unit5.Items.Add("cool")
                Cbo_unit5.Items.Add("heating")
                Cbo_unit5.Items.Add("Hum:steam")
                Cbo_unit5.Items.Add("Hum:water")
                Cbo_unit5.Items.Add("Ventilator")
                Cbo_unit5.Items.Add("Heatpump")
                Cbo_unit5.Items.Add("Empty")

            Case 2
                Cbo_unit3.Items.Add("Kühlen")
                Cbo_unit3.Items.Add("Erwärmung")
                Cbo_unit3.Items.Add("Bef:Dampf")
                Cbo_unit3.Items.Add("Bef:Wasser")
                Cbo_unit3.Items.Add("ventilator")
                Cbo_unit3.Items.Add("Wärmepump")
                Cbo_unit3.Items.Add("Leer")

                Cbo_unit4.Items.Add("Kühlen")
                Cbo_unit4.Items.Add("Erwärmung")
                Cbo_unit4.Items.Add("Bef:Dampf")
                Cbo_unit4.Items.Add("Bef:Wasser")
                Cbo_unit4.Items.Add("ventilator")
                Cbo_unit4.Items.Add("Wärmepump")
                Cbo_unit4.Items.Add("Leer")

                Cbo_unit5.Items.Add("Kühlen")
                Cbo_unit5.Items.Add("Erwärmung")
                Cbo_unit5.Items.Add("Bef:Dampf")
                Cbo_unit5.Items.Add("Bef:Wasser")
                Cbo_unit5.Items.Add("ventilator")
                Cbo_unit5.Items.Add("Wärmepump")
                Cbo_unit5.Items.Add("Leer")
        End Select
        ' The nine heat-recovery choices also keep the same order in every language, so
        ' Cbo_wtw_k.SelectedIndex does not depend on taal.
        Select Case (taal)
            Case 0
                Cbo_wtw_k.Items.Add("Twincool ")
                Cbo_wtw_k.Items.Add("Kruisstroomwisselaar ")
                Cbo_wtw_k.Items.Add("Warmtewiel ")
                Cbo_wtw_k.Items.Add("Kantherm ")
                Cbo_wtw_k.Items.Add("Warmtepomp ")
                Cbo_wtw_k.Items.Add("Warmtepomp & warmtewisselaar ")
                Cbo_wtw_k.Items.Add("Warmtepomp & warmtew. hoog rendement")
                Cbo_wtw_k.Items.Add("Warmtepomp & warmtew. & Adiabatische koeling ")
                Cbo_wtw_k.Items.Add("Dekker_dehumidification_before_heat_cold_regain ")
            Case 1
                Cbo_wtw_k.Items.Add("twincool ")
                Cbo_wtw_k.Items.Add("Crossflow ")
                Cbo_wtw_k.Items.Add("Heatwheel ")
                Cbo_wtw_k.Items.Add("Kantherm ")
                Cbo_wtw_k.Items.Add("Heatpump ")
                Cbo_wtw_k.Items.Add("Heatpump & heatexchanger ")
                Cbo_wtw_k.Items.Add("Heatpump & heatexchanger efficient ")
                Cbo_wtw_k.Items.Add("Heatpump & heatexchanger & Adiab.Cooling ")
                Cbo_wtw_k.Items.Add("Dekker_dehumidification_before_heat_cold_regain ")
            Case 2
                Cbo_wtw_k.Items.Add("twincool ")
                Cbo_wtw_k.Items.Add("Kreuzverflussiger ")
                Cbo_wtw_k.Items.Add("Wärmerad ")
                Cbo_wtw_k.Items.Add("Kantherm ")
                Cbo_wtw_k.Items.Add("Wärmepump ")
                Cbo_wtw_k.Items.Add("Wärmepump & Wärmeruckgewin ")
                Cbo_wtw_k.Items.Add("Wärmepump & Wärmeruck.& efficient ")
                Cbo_wtw_k.Items.Add("Wärmepump & Wärmeruck & Adiab.Kühlen ")
                Cbo_wtw_k.Items.Add("Dekker_dehumidification_before_heat_cold_regain ")

        End Select

        ' These defaults are unit 3 heating, unit 4 water humidifying, unit 5 fan and recovery
        ' type 0. Setting them raises SelectedIndexChanged, which configures each unit. If taal is
        ' not 0, 1 or 2, the lists stay empty and these assignments throw
        ' ArgumentOutOfRangeException.
        Cbo_unit3.SelectedIndex = 1
        Cbo_unit4.SelectedIndex = 3
        Cbo_unit5.SelectedIndex = 4
        Cbo_wtw_k.SelectedIndex = 0
        teken_model_wtw()


    End Sub
    ''' <summary>
    ''' Rotates the point (X, Y) around the centre (xd, yd) by alpha radians and returns the result
    ''' through xnieuw and ynieuw. The parameters are untyped Object, so the arithmetic is
    ''' late-bound.
    ''' </summary>
    Sub roteren(ByVal X, ByVal Y, ByVal xd, ByVal yd, ByVal alpha, ByRef xnieuw, ByRef ynieuw)

        ax = (X - xd)
        ay = (Y - yd)
        ' This is the standard 2-D rotation applied to the offset from the centre. Rotating (10,
        ' 0) around (0, 0) by π/2 gives approximately (0, 10). On screen, where Y grows downward,
        ' a positive alpha turns the point clockwise.
        xr = (ax * Math.Cos(alpha)) - (ay * Math.Sin(alpha))
        yr = (ay * Math.Cos(alpha)) + (ax * Math.Sin(alpha))
        xnieuw = xr + xd
        ynieuw = yr + yd

    End Sub
    ''' <summary>
    ''' Reconfigures unit 3 for the chosen function: it sets the status string, the picture, the
    ''' scrollbar range and default, and the value label. Every branch except heat pump docks the
    ''' value scrollbar to the bottom and hides the COP controls.
    ''' </summary>
    Private Sub Cbo_unit3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbo_unit3.SelectedIndexChanged
        Select Case (Cbo_unit3.SelectedIndex)
            Case 0 'unit 3 is set to cool:
                obj_munit3b.status = "koelen"
                munit3_pic.Width = 32
                ' Centres the picture horizontally in munit3. If munit3 is 100 wide, a 32-wide
                ' picture gets Left = 50 − 16 = 34.
                munit3_pic.Left = (0.5 * munit3.Width - 0.5 * munit3_pic.Width)
                munit3_pic.Image = mkoelen.Image
                hsb_unit3_w.Enabled = True
                ' Minimum and Maximum are set before Value because assigning a Value outside the
                ' current range throws. Scrolling by the user reaches only up to Maximum −
                ' LargeChange + 1, so with LargeChange 10 the top of each range can only be set
                ' from code.
                hsb_unit3_w.Minimum = -40
                hsb_unit3_w.Maximum = 0
                hsb_unit3_w.SmallChange = 1
                hsb_unit3_w.LargeChange = 10
                hsb_unit3_w.Value = -10
                ' The scrollbar works in tenths: the cooling range −40..0 maps to −4.0..0 °C, and
                ' the default of −10 stores −1.0.
                obj_munit3b.waarde = (hsb_unit3_w.Value) / 10
                Lbl_mUNIT_3_WAARDE.Text = obj_munit3b.waarde & " 'C"
                Lbl_mUNIT_3_WAARDE.Left = munit3_pic.Left
                Lbl_mUNIT_3_W_cop.Visible = False 'disable unit 3 cop(kw) set disable
                hsb_unit3_w.Dock = DockStyle.Bottom
                hsb_unit3_w_cop.Visible = False
                Lbl_mUNIT_3_WAARDE.Left = munit3_pic.Left
                fra_unit3_kw.Visible = False
            Case 1 'unit 3 is set to warm:
                obj_munit3b.status = "verwarmen"
                munit3_pic.Width = 32
                munit3_pic.Left = (0.5 * munit3.Width - 0.5 * munit3_pic.Width)
                munit3_pic.Image = mverwarmen.Image
                hsb_unit3_w.Enabled = True
                hsb_unit3_w.Minimum = 0
                hsb_unit3_w.Maximum = 50
                hsb_unit3_w.SmallChange = 1
                hsb_unit3_w.LargeChange = 10
                hsb_unit3_w.Value = 20
                obj_munit3b.waarde = (hsb_unit3_w.Value) / 10
                Lbl_mUNIT_3_WAARDE.Text = obj_munit3b.waarde & " 'C"
                Lbl_mUNIT_3_WAARDE.Left = munit3_pic.Left
                Lbl_mUNIT_3_W_cop.Visible = False 'disable unit 3 cop(kw) set disable
                hsb_unit3_w.Dock = DockStyle.Bottom
                hsb_unit3_w_cop.Visible = False
                Lbl_mUNIT_3_WAARDE.Left = munit3_pic.Left
                fra_unit3_kw.Visible = False
            Case 2, 3 'unit 3 is set to hum
                obj_munit3b.status = "bevochtigen"
                munit3_pic.Width = 32
                munit3_pic.Left = (0.5 * munit3.Width - 0.5 * munit3_pic.Width)
                munit3_pic.Image = mbevochtigen.Image
                hsb_unit3_w.Enabled = True
                hsb_unit3_w.Minimum = 0
                hsb_unit3_w.Maximum = 50
                hsb_unit3_w.SmallChange = 1
                hsb_unit3_w.LargeChange = 10
                ' The humidifying default of 1 stores 0.1 g/kg, within a range of 0..5.0 g/kg.
                hsb_unit3_w.Value = 1
                obj_munit3b.waarde = (hsb_unit3_w.Value) / 10
                Lbl_mUNIT_3_WAARDE.Text = obj_munit3b.waarde & " g/kg"
                Lbl_mUNIT_3_WAARDE.Left = munit3_pic.Left
                Lbl_mUNIT_3_W_cop.Visible = False 'disable unit 3 cop(kw) set disable
                hsb_unit3_w.Dock = DockStyle.Bottom
                hsb_unit3_w_cop.Visible = False
                Lbl_mUNIT_3_WAARDE.Left = munit3_pic.Left
                fra_unit3_kw.Visible = False
            Case 4
                obj_munit3b.status = "ventilator"
                munit3_pic.Width = 32
                munit3_pic.Left = (0.5 * munit3.Width - 0.5 * munit3_pic.Width)
                munit3_pic.Image = mventilator.Image
                hsb_unit3_w.Enabled = True
                ' The fan range −200..200 maps to −20..20 mB, and the default of 5 stores 0.5.
                hsb_unit3_w.Minimum = -200
                hsb_unit3_w.Maximum = 200
                hsb_unit3_w.SmallChange = 1
                hsb_unit3_w.LargeChange = 10
                hsb_unit3_w.Value = 5
                obj_munit3b.waarde = (hsb_unit3_w.Value) / 10
                Lbl_mUNIT_3_WAARDE.Text = obj_munit3b.waarde & " mB"
                Lbl_mUNIT_3_WAARDE.Left = munit3_pic.Left
                Lbl_mUNIT_3_W_cop.Visible = False 'disable unit 3 cop(kw) set disable
                hsb_unit3_w.Dock = DockStyle.Bottom
                hsb_unit3_w_cop.Visible = False
                Lbl_mUNIT_3_WAARDE.Left = munit3_pic.Left
                fra_unit3_kw.Visible = False

            ' The heat pump uses a double-width picture and an undocked, 40-wide value scrollbar
            ' so that the COP scrollbar and the kW frame can be shown beside it. Unlike the other
            ' branches, it writes the set temperature to obj_munit3a.temp and leaves
            ' obj_munit3b.waarde unchanged.
            Case 5 'warmtepomp
                obj_munit3b.status = "warmtepomp"
                Lbl_mUNIT_3_WAARDE.Left = 1
                Lbl_mUNIT_3_W_cop.Visible = True 'Enable unit 3 cop(kw)
                fra_unit3_kw.Visible = True
                hsb_unit3_w_cop.Visible = True
                munit3_pic.Image = warmtepomp.Image
                munit3_pic.Width = 64
                munit3_pic.Left = (0.5 * munit3.Width - 0.5 * munit3_pic.Width)
                With hsb_unit3_w
                    .Enabled = True
                    .Visible = True
                    .SmallChange = 1
                    .LargeChange = 10
                    .Dock = DockStyle.None
                    .Width = 40
                    .Minimum = 50
                    .Maximum = 300
                    ' The range 50..300 gives 5.0..30.0 °C, and the default of 50 gives 5.0 °C.
                    .Value = 50
                End With
                obj_munit3a.temp = (hsb_unit3_w.Value) / 10
                Lbl_mUNIT_3_WAARDE.Text = obj_munit3a.temp & " 'C"

            Case 6
                'leeg
                obj_munit3b.status = "leeg"
                munit3_pic.Width = 32
                munit3_pic.Left = (0.5 * munit3.Width - 0.5 * munit3_pic.Width)
                munit3_pic.Image = mleeg.Image
                ' Empty mode zeroes waarde, blanks the label and disables the scrollbar at 0. The
                ' scroll handler therefore has no case for index 6.
                obj_munit3b.waarde = 0
                Lbl_mUNIT_3_WAARDE.Text = ""
                Lbl_mUNIT_3_WAARDE.Left = munit3_pic.Left
                Lbl_mUNIT_3_W_cop.Visible = False 'disable unit 3 cop(kw) set disable
                hsb_unit3_w_cop.Visible = False
                Lbl_mUNIT_3_WAARDE.Left = munit3_pic.Left
                fra_unit3_kw.Visible = False
                With hsb_unit3_w
                    .Minimum = 0
                    .Maximum = 100
                    .Value = 0
                    .Enabled = False
                    .Dock = DockStyle.Bottom
                End With
        End Select
    End Sub
    ''' <summary>
    ''' Both unit 3 objects are updated on every scroll, whatever the mode, so the value also
    ''' reaches the heat pump temperature (3a) and the section setpoint (3b). Only the label unit
    ''' depends on the selected mode.
    ''' </summary>
    Private Sub hsb_unit3_w_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsb_unit3_w.Scroll
        obj_munit3a.temp = (hsb_unit3_w.Value) / 10
        obj_munit3b.waarde = (hsb_unit3_w.Value) / 10
        Select Case (Cbo_unit3.SelectedIndex)
            Case 0, 1, 5
                Lbl_mUNIT_3_WAARDE.Text = (hsb_unit3_w.Value) / 10 & " 'C"
            Case 2, 3
                Lbl_mUNIT_3_WAARDE.Text = (hsb_unit3_w.Value) / 10 & " g/kg"
            Case 4
                Lbl_mUNIT_3_WAARDE.Text = (hsb_unit3_w.Value) / 10 & " mB"
        End Select
    End Sub
    Private Sub hsb_unit3_w_cop_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsb_unit3_w_cop.Scroll
        ' The COP is stored in tenths even when unit 3 is not a heat pump. The label is refreshed
        ' only in heat pump mode (index 5), the only mode in which it is visible.
        obj_munit3b.cop = hsb_unit3_w_cop.Value / 10
        Select Case (Cbo_unit3.SelectedIndex)
            Case 5
                Lbl_mUNIT_3_W_cop.Text = "cop=" & (hsb_unit3_w_cop.Value) / 10

        End Select
    End Sub
    Private Sub hsb_unit4_w_cop_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsb_unit4_w_cop.Scroll
        ' The same rule applies to unit 4: the stored COP always follows the scrollbar, while the
        ' label changes only when Cbo_unit4 is on heat pump (index 5).
        obj_munit4b.cop = hsb_unit4_w_cop.Value / 10
        Select Case (Cbo_unit4.SelectedIndex)
            Case 5
                Lbl_mUNIT_4_W_cop.Text = "cop=" & (hsb_unit4_w_cop.Value) / 10

        End Select
    End Sub
    Private Sub hsb_unit5_w_cop_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsb_unit5_w_cop.Scroll
        ' The same rule applies to unit 5: the COP is stored as Value/10, so 40 gives 4.0, and the
        ' label is updated only for heat pump mode (index 5).
        obj_munit5b.cop = hsb_unit5_w_cop.Value / 10
        Select Case (Cbo_unit5.SelectedIndex)
            Case 5
                Lbl_mUNIT_5_W_cop.Text = "cop=" & (hsb_unit5_w_cop.Value) / 10

        End Select
    End Sub
End Class
