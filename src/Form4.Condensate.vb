' Each tick of Timer2 redraws the air-handling diagram for the option chosen in Cbo_wtw_k and
' works out condensate per unit. A unit's condensate is the drop in absolute humidity between the
' state objects before and after that unit, shown in g/kg on its label. The calculation only runs
' for units whose condensate icon (pbx_*_c) is visible, and that visibility is set later in the
' same tick from relative humidity, so values follow the icons of the previous tick. flag_cond
' flips on every tick and picks between two images for each icon, so the icons animate. The unit
' values are then summed per option and drawn as blue drain lines to Lbl_UNITs_Con and red
' heat-flow arrows, and every fourth tick the damper control runs.
Imports System.Runtime.InteropServices 'Nodig voor SendMessage
Imports System.Drawing.Drawing2D
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The coordinate fields x1, y1, x2 and y2 are shared scratch values for every teken_lijn_blauw
    ''' and teken_pijl_rood call. Several segments start where the previous one ended by copying x2
    ''' or y2 into x1 or y1, so the order of the assignments below decides the drawn path.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        '----------------------------------------------------------------------------------------------------
        'invullen van de frames. Positie.
        wis_frame()

        '*********************************************************************************************
        Select Case Cbo_wtw_k.SelectedIndex
            Case 0
                ' Indexes 0, 2 and 4 draw the same model and show pbx_k_wtw. For index 2 that
                ' picture box is animated further down, in the totals section.
                pbx_k_wtw.Visible = True : teken_model_wtw()
            Case 1
                pbx_k_wtw.Visible = False : teken_model_kruisstroom()
            Case 2
                pbx_k_wtw.Visible = True : teken_model_wtw()
            Case 3
                pbx_k_wtw.Visible = False : teken_model_kantherm() : teken_model_kantherm() 'dubbel om bereik van unit 2b goed te krijgen.
            Case 4
                pbx_k_wtw.Visible = True : teken_model_wtw()
            Case 5
                pbx_k_wtw.Visible = True : teken_model_warmtepomp_warmtewisselaar()
            Case 6
                pbx_k_wtw.Visible = False : teken_model_warmtepomp_warmtewisselaar_hoog_rendement()
            Case 7
                pbx_k_wtw.Visible = False : teken_model_warmtepomp_warmtewisselaar_adiab_koeling()
            Case 8
                pbx_k_wtw.Visible = False : teken_model_evmelor_dehumidification_before_heat_cold_regain()
        End Select
        '*********************************************************************************************
        'Berekening van condensatie.
        unit_1_cond = 0 : unit_2a_cond = 0 : unit_2b_cond = 0 : unit_3_cond = 0 : unit_4_cond = 0 : unit_5_cond = 0 : _
        unit_6_cond = 0 : unit_7a_cond = 0 : unit_7b_cond = 0 : unit_8_cond = 0 : units_cond = 0 : v_cond = 0

        'flag_cond is gewoon een Flag of T in MHB in MS-DOS.
        If flag_cond = True Then : flag_cond = False : Else : flag_cond = True : End If

        'unit 1
        If pbx_munit1_c.Visible = True Then
            Lbl_UNIT1_Con.Visible = True
            ' Humidity after mixing is the mass-flow-weighted average of outdoor and recirculated
            ' air, minus the humidity after unit 1a. Example: qm_buit 0.6, outdoor 8 g/kg, qm_rec
            ' 0.4, 7b 10 g/kg and qm_toev 1.0 give a mix of 8.8; with 1a at 8.0 this yields 0.8
            ' g/kg. Unlike the other labels, this one rounds to one decimal.
            unit_1_cond = (qm_buit * obj_buiten.abs_vocht + qm_rec * obj_munit7b.abs_vocht) / qm_toev - obj_munit1a.abs_vocht
            Lbl_UNIT1_Con.Text = Math.Round(unit_1_cond, 1) & " g/kg"
        Else
            Lbl_UNIT1_Con.Visible = False
        End If
        'unit 2a
        If pbx_munit2a_c.Visible = True Then
            Lbl_UNIT2a_Con.Visible = True
            unit_2a_cond = obj_munit1a.abs_vocht - obj_munit2a.abs_vocht
            Lbl_UNIT2a_Con.Text = Math.Round(unit_2a_cond, 2) & " g/kg"
        Else
            Lbl_UNIT2a_Con.Visible = False
        End If
        'unit 2b
        If pbx_munit2b_c.Visible = True Then
            ' The inlet for unit 2b depends on the option: indexes 0 to 3 take it from 1a and
            ' indexes 5 to 8 from 2a. For index 4 nothing runs, so unit_2b_cond stays at the zero
            ' set above and the label is left as the previous tick set it.
            Select Case Cbo_wtw_k.SelectedIndex
                Case 0, 1, 2
                    unit_2b_cond = obj_munit1a.abs_vocht - obj_munit2b.abs_vocht
                    Lbl_UNIT2b_Con.Visible = True
                    Lbl_UNIT2b_Con.Text = Math.Round(unit_2b_cond, 2) & " g/kg"
                Case 3
                    unit_2b_cond = obj_munit1a.abs_vocht - obj_munit2b.abs_vocht
                    Lbl_UNIT2b_Con.Visible = True
                    Lbl_UNIT2b_Con.Text = Math.Round(unit_2b_cond, 2) & " g/kg"
                Case 5, 6, 7, 8
                    unit_2b_cond = obj_munit2a.abs_vocht - obj_munit2b.abs_vocht
                    Lbl_UNIT2b_Con.Visible = True
                    Lbl_UNIT2b_Con.Text = Math.Round(unit_2b_cond, 2) & " g/kg"
                Case 4
            End Select
        Else
            Lbl_UNIT2b_Con.Visible = False
        End If

        'unit 3. Uitgeschakeld CV000 heeft geen koeling, optie 1 en 5 hierboven hebben blijkbaar noch verwarming noch koeling.
        If pbx_munit3_c.Visible = True Then
            Lbl_UNIT3_Con.Visible = True
            Select Case Cbo_unit3.SelectedIndex
                ' Cbo_unit3 index 1 has no case, so unit_3_cond stays zero and the label below
                ' shows 0 g/kg.
                Case 0 : unit_3_cond = obj_munit2b.abs_vocht - obj_munit3b.abs_vocht
                ' For unit types 2 and 3, the scrollbar value divided by 10 is added to the inlet
                ' humidity before the outlet is subtracted. Example: a value of 25 adds 2.5, so
                ' with 2b at 7.0 and 3b at 8.0 the result is 1.5 g/kg.
                Case 2, 3 : unit_3_cond = obj_munit2b.abs_vocht + hsb_unit3_w.Value / 10 - obj_munit3b.abs_vocht
                Case 4 : unit_3_cond = obj_munit2b.abs_vocht - obj_munit3b.abs_vocht
                Case 5 : unit_3_cond = obj_munit2b.abs_vocht - obj_munit3b.abs_vocht
            End Select
            Lbl_UNIT3_Con.Text = Math.Round(unit_3_cond, 2) & " g/kg"
        Else : Lbl_UNIT3_Con.Visible = False
        End If

        'unit 4 heen.
        If pbx_munit4_c.Visible = True And Cbo_wtw_k.SelectedIndex <> 8 Then
            ' Index 8 is excluded here and handled by its own block below. This block's Else hides
            ' the label for index 8 first, and that block shows it again when the icon is visible.
            Lbl_UNIT4_Con.Visible = True
            Select Case Cbo_unit4.SelectedIndex
                Case 0 : unit_4_cond = obj_munit3b.abs_vocht - obj_munit4b.abs_vocht
                Case 2, 3
                    ' With option 7 the unit 4 inlet is read from 6a instead of 3b. The same
                    ' tenths-of-a-scrollbar addition as for unit 3 applies.
                    If Cbo_wtw_k.SelectedIndex <> 7 Then
                        unit_4_cond = obj_munit3b.abs_vocht + hsb_unit4_w.Value / 10 - obj_munit4b.abs_vocht
                    Else
                        unit_4_cond = obj_munit6a.abs_vocht + hsb_unit4_w.Value / 10 - obj_munit4b.abs_vocht
                    End If
                Case 4 : unit_4_cond = obj_munit3b.abs_vocht - obj_munit4b.abs_vocht
                ' Unit type 5 compares against the 4a state rather than 4b.
                Case 5 : unit_4_cond = obj_munit3b.abs_vocht - obj_munit4a.abs_vocht
            End Select
            Lbl_UNIT4_Con.Text = Math.Round(unit_4_cond, 2) & " g/kg"
        Else : Lbl_UNIT4_Con.Visible = False
        End If

        'Kantherm unit 4 heen.
        If pbx_munit4_c.Visible = True And Cbo_wtw_k.SelectedIndex = 8 Then
            ' For option 8, unit 4 always uses 3b minus 4b, whatever Cbo_unit4 selects.
            Lbl_UNIT4_Con.Visible = True
            '2 samen
            unit_4_cond = obj_munit3b.abs_vocht - obj_munit4b.abs_vocht
            Lbl_UNIT4_Con.Text = Math.Round(unit_4_cond, 2) & " g/kg"
        End If

        'unit 5
        If pbx_munit5_c.Visible = True And Cbo_wtw_k.SelectedIndex <> 8 Then
            Lbl_UNIT5_Con.Visible = True
            Select Case Cbo_unit5.SelectedIndex
                Case 0 : unit_5_cond = obj_munit4b.abs_vocht - obj_munit5b.abs_vocht
                Case 2, 3 : unit_5_cond = obj_munit4b.abs_vocht + hsb_unit5_w.Value / 10 - obj_munit5b.abs_vocht
                Case 4 : unit_5_cond = obj_munit4b.abs_vocht - obj_munit5b.abs_vocht
                Case 5 : unit_5_cond = obj_munit4b.abs_vocht - obj_munit5a.abs_vocht
            End Select
            Lbl_UNIT5_Con.Text = Math.Round(unit_5_cond, 2) & " g/kg"
        Else : Lbl_UNIT5_Con.Visible = False
        End If

        'unit 5 Kantherm
        If pbx_munit5_c.Visible = True And Cbo_wtw_k.SelectedIndex = 8 Then
            ' For option 8, every unit 5 type takes its inlet humidity from 6a instead of 4b.
            ' Apart from that, the cases match the block above.
            Lbl_UNIT5_Con.Visible = True
            '2 samen
            Select Case Cbo_unit5.SelectedIndex
                Case 0 : unit_5_cond = obj_munit6a.abs_vocht - obj_munit5b.abs_vocht
                Case 2, 3 : unit_5_cond = obj_munit6a.abs_vocht + hsb_unit5_w.Value / 10 - obj_munit5b.abs_vocht
                Case 4 : unit_5_cond = obj_munit6a.abs_vocht - obj_munit5b.abs_vocht
                Case 5 : unit_5_cond = obj_munit6a.abs_vocht - obj_munit5a.abs_vocht
            End Select
            Lbl_UNIT5_Con.Text = Math.Round(unit_5_cond, 2) & " g/kg"
        End If

        'unit 6 niet nodig geen condensatie.
        'unit 7a
        If pbx_munit7a_c.Visible = True Then
            Lbl_UNIT7a_Con.Visible = True
            ' Only options 5, 6 and 7 compute a value. Any other option leaves unit_7a_cond at
            ' zero while the label stays visible with its earlier text.
            Select Case Cbo_wtw_k.SelectedIndex
                Case 5, 6, 7
                    unit_7a_cond = obj_munit6b.abs_vocht - obj_munit7a.abs_vocht
                    Lbl_UNIT7a_Con.Text = Math.Round(unit_7a_cond, 2) & " g/kg"
            End Select
        Else : Lbl_UNIT7a_Con.Visible = False
        End If

        'unit 7b
        If pbx_munit7b_c.Visible = True Then
            Lbl_UNIT7b_Con.Visible = True
            Select Case Cbo_wtw_k.SelectedIndex
                Case 0, 1, 4
                    unit_7b_cond = obj_munit6a.abs_vocht - obj_munit7b.abs_vocht
                    Lbl_UNIT7b_Con.Text = Math.Round(unit_7b_cond, 2) & " g/kg"
                Case 2, 3
                    unit_7a_cond = obj_munit6a.abs_vocht - obj_munit7b.abs_vocht
                    ' For options 2 and 3, unit_7a_cond is used to hold the 6a-to-7b drop. That
                    ' drop is split by the efficiency percentage into moisture returned (v_terug)
                    ' and condensate (v_cond). Example: efficiency 70 and a drop of 2.0 give
                    ' v_terug 1.4 and v_cond 0.6. The totals for 2 and 3 use v_cond and leave out
                    ' unit_7a_cond.
                    v_terug = Hsb_tw_v_rendement.Value * unit_7a_cond * 0.01
                    lbl_v_terug.Text = Math.Round(v_terug, 2) & " g/kg"
                    ' v_cond is reset with the other values at the start, so when this branch
                    ' does not run the totals for indexes 2 and 3 count no 7b condensate.
                    v_cond = (100 - Hsb_tw_v_rendement.Value) * unit_7a_cond * 0.01
                    Lbl_UNIT7b_Con.Text = Math.Round(v_cond, 2) & " g/kg"
                Case 5
                    unit_7b_cond = obj_munit7a.abs_vocht - obj_munit7b.abs_vocht
                    Lbl_UNIT7b_Con.Text = Math.Round(unit_7b_cond, 2) & " g/kg"
                Case 6, 7
                    unit_7b_cond = obj_munit7a.abs_vocht - obj_munit7b.abs_vocht
                    Lbl_UNIT7b_Con.Text = Math.Round(unit_7b_cond, 2) & " g/kg"
            End Select
        Else
            Lbl_UNIT7b_Con.Visible = False
        End If

        'unit 8. Enige unit die koelt en die de condensatie niet in 1 gaat verwerken.
        If pbx_munit8_c.Visible = True Then
            Lbl_UNIT8_Con.Visible = True
            ' Unit 8 condensate is only calculated for option 8, measured from 5b to unit 8.
            Select Case Cbo_wtw_k.SelectedIndex
                Case 8
                    unit_8_cond = obj_munit5b.abs_vocht - obj_munit8.abs_vocht
                    Lbl_UNIT8_Con.Text = Math.Round(unit_8_cond, 2) & " g/kg"
            End Select
        Else
            Lbl_UNIT8_Con.Visible = False
        End If

        ' A negative result means the humidity rose, so it is clamped to zero before the totals.
        ' This only happens when one of the listed icons is visible. The labels were filled
        ' earlier, so they can still show negative values while the totals use the clamped ones;
        ' v_cond is not clamped.
        If pbx_munit1_c.Visible = True Or pbx_munit2b_c.Visible = True Or pbx_munit3_c.Visible = True Or _
        pbx_munit4_c.Visible = True Or pbx_munit5_c.Visible = True Or _
        pbx_munit7a_c.Visible = True Or pbx_munit8_c.Visible = True Then
            If unit_1_cond < 0 Then unit_1_cond = 0
            If unit_2a_cond < 0 Then unit_2a_cond = 0
            If unit_2b_cond < 0 Then unit_2b_cond = 0
            If unit_3_cond < 0 Then unit_3_cond = 0
            If unit_4_cond < 0 Then unit_4_cond = 0
            If unit_5_cond < 0 Then unit_5_cond = 0
            If unit_7a_cond < 0 Then unit_7a_cond = 0
            If unit_7b_cond < 0 Then unit_7b_cond = 0
            If unit_8_cond < 0 Then unit_8_cond = 0
        End If

        'Teken condensatie van obj_munit1b. Hier alles onder plaatsen.
        If obj_munit1a.rel_vocht >= 0.99 And fra_unit1a.Visible = True And Cbo_wtw_k.SelectedIndex <> 8 Then
            pbx_munit1_c.Visible = True
            If flag_cond = True Then
                pbx_munit1_c.Image = mcondens_a.Image
            Else
                pbx_munit1_c.Image = mcondens_b.Image
            End If
        Else
            pbx_munit1_c.Visible = False
        End If
        If obj_munit2a.rel_vocht >= 0.99 And fra_unit2a.Visible = True Then
            pbx_munit2a_c.Visible = True
            If flag_cond = True Then
                pbx_munit2a_c.Image = mcondens_a.Image
            Else
                pbx_munit2a_c.Image = mcondens_b.Image
            End If
        Else
            pbx_munit2a_c.Visible = False
        End If
        ' Unit 2b has no frame or option condition; only its humidity decides the icon.
        If obj_munit2b.rel_vocht >= 0.99 Then
            pbx_munit2b_c.Visible = True
            If flag_cond = True Then
                pbx_munit2b_c.Image = mcondens_a.Image
            Else
                pbx_munit2b_c.Image = mcondens_b.Image
            End If
        Else
            pbx_munit2b_c.Visible = False
        End If
        'Objecten 3a en 3b
        If (obj_munit3a.rel_vocht >= 0.99 Or obj_munit3b.rel_vocht >= 0.99) And Cbo_wtw_k.SelectedIndex <> 8 Then
            ' Unit 3 shows condensate when either its a or its b state is saturated. Option 8
            ' never shows it.
            pbx_munit3_c.Visible = True
            If flag_cond = True Then
                pbx_munit3_c.Image = mcondens_a.Image
            Else
                pbx_munit3_c.Image = mcondens_b.Image
            End If
        Else
            pbx_munit3_c.Visible = False
        End If
        'Objecten 4a en 4b toep 7 niet op unit 4. Daar is het namelijk een apart stuk.
        If (obj_munit4a.rel_vocht >= 0.99 Or obj_munit4b.rel_vocht >= 0.99) And Cbo_wtw_k.SelectedIndex <> 6 _
        Then
            ' Option 6 never shows the unit 4 icon, whatever the humidity.
            pbx_munit4_c.Visible = True
            If flag_cond = True Then
                pbx_munit4_c.Image = mcondens_a.Image
            Else
                pbx_munit4_c.Image = mcondens_b.Image
            End If
        Else
            pbx_munit4_c.Visible = False
        End If

        'Objecten 5a en 5b is bij 3 units verschillend van 4 en 6.
        If (obj_munit5a.rel_vocht >= 0.99 Or obj_munit5b.rel_vocht >= 0.99) And (Cbo_wtw_k.SelectedIndex <> 6 And Cbo_wtw_k.SelectedIndex <> 7) _
        Then
            ' Options 6 and 7 never show the unit 5 icon.
            pbx_munit5_c.Visible = True
            If flag_cond = True Then
                pbx_munit5_c.Image = mcondens_a.Image
            Else
                pbx_munit5_c.Image = mcondens_b.Image
            End If
        Else
            pbx_munit5_c.Visible = False
        End If
        'unit 6 er is geen thermodynamische unit 6 geen condensatie.
        'Unit 7a
        If obj_munit7a.rel_vocht >= 0.99 And (Cbo_wtw_k.SelectedIndex = 5 Or Cbo_wtw_k.SelectedIndex = 6 Or _
        Cbo_wtw_k.SelectedIndex = 7 Or Cbo_wtw_k.SelectedIndex = 8) Then
            ' The unit 7a icon only appears for options 5 to 8.
            pbx_munit7a_c.Visible = True
            If flag_cond = True Then
                pbx_munit7a_c.Image = mcondens_a.Image
            Else
                pbx_munit7a_c.Image = mcondens_b.Image
            End If
        Else
            pbx_munit7a_c.Visible = False
        End If
        '7b
        If obj_munit7b.rel_vocht >= 0.99 And Cbo_wtw_k.SelectedIndex <> 8 Then
            pbx_munit7b_c.Visible = True
            If flag_cond = True Then
                pbx_munit7b_c.Image = mcondens_a.Image
            Else
                pbx_munit7b_c.Image = mcondens_b.Image
            End If
        Else
            pbx_munit7b_c.Visible = False
        End If
        '8
        If obj_munit8.rel_vocht >= 0.99 And Cbo_wtw_k.SelectedIndex = 8 Then
            ' Unit 8 only has an icon for option 8, the mirror of the 7b rule just above.
            pbx_munit8_c.Visible = True
            If flag_cond = True Then
                pbx_munit8_c.Image = mcondens_a.Image
            Else
                pbx_munit8_c.Image = mcondens_b.Image
            End If
        Else
            pbx_munit8_c.Visible = False
        End If

        ' Totals are summed per option group from the clamped unit values. The blue lines run from
        ' each visible icon to the right margin, 8 px inside munits (for a width of 800, x2 is
        ' 792).
        Select Case Cbo_wtw_k.SelectedIndex
            Case 0, 2, 4, 5
                ' This sum includes 2a and both 7 values. Option 2 replaces it on the next lines.
                units_cond = unit_1_cond + unit_2a_cond + unit_2b_cond + unit_3_cond + unit_4_cond + unit_5_cond + unit_7a_cond + unit_7b_cond
                If Cbo_wtw_k.SelectedIndex = 2 Then
                    ' Option 2 leaves out 2a and the 7 values, and counts v_cond instead for the
                    ' recovered-moisture split.
                    units_cond = unit_1_cond + unit_2b_cond + unit_3_cond + unit_4_cond + unit_5_cond + v_cond
                    If flag_cond = True Then
                        ' The heat wheel image alternates in step with the condensate icons.
                        pbx_k_wtw.Image = warmtewiel_a.Image
                    Else
                        pbx_k_wtw.Image = warmtewiel_b.Image
                    End If
                End If

                If Cbo_wtw_k.SelectedIndex = 5 Then
                    ' Option 5 draws a three-segment red arrow: 10 px down from the bottom centre
                    ' of frame 7b, across to the centre of frame 2b, then up to the height set
                    ' below. Each segment starts where the previous one ended.
                    x1 = fra_unit7b.Left + 0.5 * fra_unit7b.Width
                    y1 = fra_unit7b.Top + fra_unit7b.Height
                    y2 = y1 + 10
                    x2 = x1
                    teken_pijl_rood(munits, x1, y1, x2, y2)

                    x2 = fra_unit2b.Left + 0.5 * fra_unit2b.Width
                    y1 = y2
                    teken_pijl_rood(munits, x1, y1, x2, y2)

                    ' This end height adds fra_unit2a.Height to fra_unit2b.Top.
                    y2 = fra_unit2b.Top + fra_unit2a.Height
                    x1 = x2
                    teken_pijl_rood(munits, x1, y1, x2, y2)
                End If

                If units_cond > 0 Then
                    Lbl_UNITs_Con.Text = Math.Round(units_cond, 2) & " g/kg"
                    ' All icons in this group share one horizontal line at the height below the
                    ' unit 1 icon. Each visible icon draws from its own left edge to the right
                    ' margin, so the segments overlap into one line.
                    x1 = pbx_munit1_c.Left
                    y1 = pbx_munit1_c.Top + pbx_munit1_c.Height + 2
                    y2 = y1
                    x2 = munits.Width - 8
                    If pbx_munit1_c.Visible = True Then
                        x1 = pbx_munit1_c.Left
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit2a_c.Visible = True Then
                        x1 = pbx_munit2a_c.Left
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit2b_c.Visible = True Then
                        x1 = pbx_munit2b_c.Left
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit3_c.Visible = True Then
                        x1 = pbx_munit3_c.Left
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit4_c.Visible = True Then
                        x1 = pbx_munit4_c.Left
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit5_c.Visible = True Then
                        x1 = pbx_munit5_c.Left
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit7b_c.Visible = True Then
                        ' Unit 7b sits at a different height and gets its own line under its icon.
                        ' Unit 7a gets no line in this group.
                        x1 = pbx_munit7b_c.Left
                        x2 = munits.Width - 8
                        y1 = pbx_munit7b_c.Top + pbx_munit7b_c.Height + 2
                        y2 = y1
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If

                    If pbx_munit1_c.Visible = True Or pbx_munit2a_c.Visible = True Or pbx_munit2b_c.Visible = True Or _
                    pbx_munit3_c.Visible = True Or pbx_munit4_c.Visible = True Or _
                    pbx_munit5_c.Visible = True Then
                        ' The vertical line down the right margin joins the shared line to the
                        ' total label. It is drawn only when an icon on the shared line is
                        ' visible, so it is not drawn for 7b alone.
                        x2 = munits.Width - 8
                        x1 = x2
                        y1 = pbx_munit1_c.Top + pbx_munit1_c.Height + 2
                        y2 = Lbl_UNITs_Con.Top + 10
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If

                Else
                    ' A total of zero or less blanks the total label and draws no drain lines.
                    Lbl_UNITs_Con.Text = ""
                End If
            Case 1, 6, 7 '6 en 7 verschiilen kleine nuance van Rendement.
                ' Options 1, 6 and 7 share one sum, without unit 2a.
                units_cond = unit_1_cond + unit_2b_cond + unit_3_cond + unit_4_cond + unit_5_cond + unit_7a_cond + unit_7b_cond

                If units_cond > 0 Then
                    Lbl_UNITs_Con.Text = Math.Round(units_cond, 2) & " g/kg"
                    'unit1a naar 3 dus unit 1 en unit 3 is in de buurt
                    If pbx_munit1_c.Visible = True Then
                        ' Unit 1 drains along a short line under its own icon, then up to the
                        ' height under the unit 3 icon, then across to the right margin. The three
                        ' segments are chained by copying coordinates.
                        x1 = pbx_munit1_c.Left
                        x2 = pbx_munit1_c.Left + pbx_munit1_c.Width
                        y1 = pbx_munit1_c.Top + pbx_munit1_c.Height + 2
                        y2 = y1
                        teken_lijn_blauw(x1, y1, x2, y2)

                        x2 = x1 'naar boven.
                        y1 = pbx_munit1_c.Top + pbx_munit1_c.Height + 2
                        y2 = pbx_munit3_c.Top + pbx_munit3_c.Height + 2
                        teken_lijn_blauw(x1, y1, x2, y2)

                        y1 = y2 'naar Lucht
                        x2 = munits.Width - 8
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit2a_c.Visible = True Then
                        x1 = pbx_munit2a_c.Left
                        y1 = pbx_munit2a_c.Top + pbx_munit2a_c.Height + 2
                        y2 = y1
                        x2 = munits.Width - 8
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit2b_c.Visible = True Then
                        x1 = pbx_munit2b_c.Left
                        y1 = pbx_munit2b_c.Top + pbx_munit2b_c.Height + 2
                        y2 = y1
                        x2 = munits.Width - 8
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit3_c.Visible = True Then
                        x1 = pbx_munit3_c.Left
                        x2 = munits.Width - 8
                        y1 = pbx_munit3_c.Top + pbx_munit3_c.Height + 2
                        y2 = y1
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit4_c.Visible = True Then
                        x1 = pbx_munit4_c.Left
                        x2 = munits.Width - 8
                        y1 = pbx_munit4_c.Top + pbx_munit4_c.Height + 2
                        y2 = y1
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit5_c.Visible = True Then
                        x1 = pbx_munit5_c.Left
                        x2 = munits.Width - 8
                        ' The unit 5 line is drawn at the height under the unit 3 icon, not under
                        ' its own.
                        y1 = pbx_munit3_c.Top + pbx_munit3_c.Height + 2
                        y2 = y1
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit7a_c.Visible = True Then
                        x1 = pbx_munit7a_c.Left
                        x2 = munits.Width - 8
                        y1 = pbx_munit7a_c.Top + pbx_munit7a_c.Height + 2
                        y2 = y1
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit7b_c.Visible = True Then
                        x1 = pbx_munit7b_c.Left
                        x2 = munits.Width - 8
                        y1 = pbx_munit7b_c.Top + pbx_munit7b_c.Height + 2
                        y2 = y1
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    ' Only option 7 gets a vertical connector from the unit 4 line down to the
                    ' total label.
                    If Cbo_wtw_k.SelectedIndex = 7 And pbx_munit4_c.Visible = True Then
                        x1 = munits.Width - 8
                        x2 = x1
                        y1 = pbx_munit4_c.Top + pbx_munit4_c.Height + 2
                        y2 = Lbl_UNITs_Con.Top + 10
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                Else
                    Lbl_UNITs_Con.Text = ""
                End If

                If Cbo_wtw_k.SelectedIndex = 6 Or Cbo_wtw_k.SelectedIndex = 7 Then
                    ' For options 6 and 7, the red arrow runs from the top centre of frame 2b to
                    ' the middle of the heat pump picture, across to the centre of frame 7b, and
                    ' then to the top of 7b.
                    x1 = fra_unit2b.Left + 0.5 * fra_unit2b.Width
                    y1 = fra_unit2b.Top
                    y2 = pbx_heatpump2.Top + 0.5 * pbx_heatpump2.Height
                    x2 = x1
                    teken_pijl_rood(munits, x1, y1, x2, y2)

                    x2 = fra_unit7b.Left + 0.5 * fra_unit7b.Width
                    y1 = y2
                    teken_pijl_rood(munits, x1, y1, x2, y2)

                    y2 = fra_unit7b.Top
                    x1 = x2
                    teken_pijl_rood(munits, x1, y1, x2, y2)
                End If

            Case 3
                ' Option 3 counts v_cond for the 7b side, like option 2, and leaves out 2a and 7a.
                units_cond = unit_1_cond + unit_2b_cond + unit_3_cond + unit_4_cond + unit_5_cond + v_cond
                If flag_cond = True Then
                    ' The kantherm picture animates in step with the condensate icons.
                    pbx_kantherm.Image = kantherm_a.Image
                Else
                    pbx_kantherm.Image = kantherm_b.Image
                End If

                If units_cond > 0 Then
                    Lbl_UNITs_Con.Text = Math.Round(units_cond, 2) & " g/kg"

                    x1 = pbx_munit1_c.Left
                    y1 = pbx_munit1_c.Top + pbx_munit1_c.Height + 2
                    y2 = y1
                    x2 = munits.Width - 8
                    If pbx_munit1_c.Visible = True Then
                        x1 = pbx_munit1_c.Left
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If

                    'Van 1 naar 2 en verder
                    x1 = pbx_munit1_c.Left
                    y1 = pbx_munit1_c.Top + pbx_munit1_c.Height + 2
                    y2 = y1
                    x2 = munits.Width - 8
                    If pbx_munit2b_c.Visible = True Then
                        x1 = pbx_munit2b_c.Left
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit3_c.Visible = True Then
                        x1 = pbx_munit3_c.Left
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit4_c.Visible = True Then
                        x1 = pbx_munit4_c.Left
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit5_c.Visible = True Then
                        x1 = pbx_munit5_c.Left
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    'Vanaf 7b naar 4
                    If pbx_munit7b_c.Visible = True Then
                        ' The 7b drain line starts at the right edge of its icon and runs to 10 px
                        ' left of the kantherm picture. It then goes down below munit6a and across
                        ' to the right margin.
                        x1 = pbx_munit7b_c.Left + pbx_munit7b_c.Width
                        x2 = pbx_kantherm.Left - 10
                        y1 = pbx_munit7b_c.Top + pbx_munit7b_c.Height + 2
                        y2 = y1
                        teken_lijn_blauw(x1, y1, x2, y2)

                        y2 = munit6a.Top + munit6a.Height + pbx_munit7b_c.Height + 2
                        x1 = x2
                        teken_lijn_blauw(x1, y1, x2, y2)

                        y1 = y2
                        x2 = munits.Width - 8
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If

                    ' The vertical connector to the total label is only drawn when unit 3, 4 or 5
                    ' shows condensate.
                    If pbx_munit3_c.Visible = True Or pbx_munit4_c.Visible = True Or _
                    pbx_munit5_c.Visible = True Then
                        x2 = munits.Width - 8
                        x1 = x2
                        y1 = pbx_munit1_c.Top + pbx_munit1_c.Height + 2
                        y2 = Lbl_UNITs_Con.Top + 10
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If

                Else
                    Lbl_UNITs_Con.Text = ""
                End If

            ' For option 8 the sum uses 2a, 2b, 4, 5 and 8 only. Units 1, 3 and 7 do not count.
            Case 8
                'Kantherm condensationmodel.
                'Nodig alleen rond lucht 2a/2b en 5a/5b te verbidnen. Wit lijntje afdekken met zilvergrijs kader.
                units_cond = unit_2a_cond + unit_2b_cond + unit_4_cond + unit_5_cond + unit_8_cond

                If units_cond > 0 Then
                    Lbl_UNITs_Con.Text = Math.Round(units_cond, 2) & " g/kg"

                    ' Each icon draws a short line from its right edge to 20 px left of its left
                    ' edge, then drops to 3 px below the top of the total label.
                    If pbx_munit2b_c.Visible = True Then
                        x1 = pbx_munit2b_c.Left + pbx_munit2b_c.Width
                        y1 = pbx_munit2b_c.Top + pbx_munit2b_c.Height + 2
                        y2 = y1
                        x2 = pbx_munit2b_c.Left - 20
                        teken_lijn_blauw(x1, y1, x2, y2)
                        x1 = x2
                        y2 = Lbl_UNITs_Con.Top + 3
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If

                    If pbx_munit2a_c.Visible = True Then
                        x1 = pbx_munit2a_c.Left + pbx_munit2a_c.Width
                        y1 = pbx_munit2a_c.Top + pbx_munit2a_c.Height + 2
                        y2 = y1
                        x2 = pbx_munit2a_c.Left - 20
                        teken_lijn_blauw(x1, y1, x2, y2)
                        x1 = x2
                        y2 = Lbl_UNITs_Con.Top + 3
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    ' One horizontal line at the label's height joins the drops of 2a and 2b to
                    ' the right end of the label. It starts from the 2a position even when only 2b
                    ' is visible.
                    If pbx_munit2a_c.Visible = True Or pbx_munit2b_c.Visible = True Then
                        x1 = pbx_munit2a_c.Left - 20
                        x2 = Lbl_UNITs_Con.Left + Lbl_UNITs_Con.Width
                        y1 = Lbl_UNITs_Con.Top + 3
                        y2 = y1
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If

                    If pbx_munit5_c.Visible = True Then
                        x1 = pbx_munit5_c.Left + pbx_munit5_c.Width
                        y1 = pbx_munit5_c.Top + pbx_munit5_c.Height + 2
                        y2 = y1
                        x2 = pbx_munit5_c.Left - 20
                        teken_lijn_blauw(x1, y1, x2, y2)
                        x1 = x2
                        y2 = Lbl_UNITs_Con.Top + 3
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    If pbx_munit4_c.Visible = True Then
                        x1 = pbx_munit4_c.Left + pbx_munit4_c.Width
                        y1 = pbx_munit4_c.Top + pbx_munit4_c.Height + 2
                        y2 = y1
                        x2 = pbx_munit4_c.Left - 20
                        teken_lijn_blauw(x1, y1, x2, y2)
                        x1 = x2
                        y2 = Lbl_UNITs_Con.Top + 3
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                    ' Same joining line for units 4 and 5, starting from the unit 4 position.
                    If pbx_munit4_c.Visible = True Or pbx_munit5_c.Visible = True Then
                        x1 = pbx_munit4_c.Left - 20
                        x2 = Lbl_UNITs_Con.Left + Lbl_UNITs_Con.Width
                        y1 = Lbl_UNITs_Con.Top + 3
                        y2 = y1
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If

                    ' Unit 8 draws its drop and its own joining line to the label in one block.
                    If pbx_munit8_c.Visible = True Then
                        x1 = pbx_munit8_c.Left + pbx_munit8_c.Width
                        x2 = pbx_munit8_c.Left - 20
                        y1 = pbx_munit8_c.Top + pbx_munit8_c.Height + 2
                        y2 = y1
                        teken_lijn_blauw(x1, y1, x2, y2)
                        x1 = x2
                        y2 = Lbl_UNITs_Con.Top + 3
                        teken_lijn_blauw(x1, y1, x2, y2)
                        x1 = pbx_munit8_c.Left - 20
                        x2 = Lbl_UNITs_Con.Left + Lbl_UNITs_Con.Width
                        y1 = Lbl_UNITs_Con.Top + 3
                        y2 = y1
                        teken_lijn_blauw(x1, y1, x2, y2)
                    End If
                Else
                    Lbl_UNITs_Con.Text = ""
                End If

                If Cbo_wtw_k.SelectedIndex = 8 Then
                    'teken pijl van unit 2b naar warmtepomp
                    x1 = fra_unit2b.Left
                    ' The red arrow runs horizontally from the left edge of frame 2b, at the
                    ' middle of Pbx_unit2b, to the centre of the heat pump picture. It then turns
                    ' vertically to the bottom of pbx_plus.
                    x2 = pbx_heatpump.Left + 0.5 * pbx_heatpump.Width
                    y1 = fra_unit2b.Top + Pbx_unit2b.Top + 0.5 * Pbx_unit2b.Height
                    y2 = y1
                    teken_pijl_rood(munits, x1, y1, x2, y2)
                    'teken pijl van warmtepomp naarAWV
                    x1 = x2
                    y2 = pbx_plus.Top + pbx_plus.Height
                    teken_pijl_rood(munits, x1, y1, x2, y2)
                End If
        End Select

        ' sturing_kleppen runs when teller_kleppen reaches 3, and the counter then restarts at 0.
        ' With teller_kleppen starting at 0, the dampers update on every fourth tick.
        If teller_kleppen = 3 Then
            sturing_kleppen()
            teller_kleppen = 0
        Else
            teller_kleppen = teller_kleppen + 1
        End If

    End Sub

End Class
