' Positions the controls of a schematic diagram on the form for three layout variants, and updates
' one setting when a scrollbar moves. Each layout routine sets the Left and Top of frames, picture
' boxes and labels in dependency order. Anchor controls come first, then controls measured from
' them, then connector pictures under the frames, then labels under those pictures. Only after
' that does it call the teken_kanalen routine of the same variant. The scroll handler writes
' either wtw_rendement or obj_wtw_a.waarde, depending on which Cbo_wtw_k entry is selected.
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

#Region "teken_model"
    ''' <summary>
    ''' Builds a left-to-right row in which each Left is the previous control's Left plus its Width
    ''' plus a gap. Every line therefore reads positions written just above it, and reordering the
    ''' lines would make it read stale values. Most Tops copy fra_wtw_a.Top, which this routine
    ''' never moves, so the row aligns to wherever that frame already is.
    ''' </summary>
    Private Sub teken_model_warmtepomp_warmtewisselaar_hoog_rendement()
        'voorwaarde: mbuitenunit en munits zijn zodanig bepaald dat er structuur verder kan worden uitgebouwd

        mbuitenunit.Top = 0
        mbuitenunit.Left = 4

        fra_unit8.Left = 4
        fra_unit8.Top = fra_wtw_a.Top

        ' Anchored to GroupBox3 and kleppen_2, which stay where they are, so fra_room follows
        ' their current position.
        fra_room.Left = GroupBox3.Left + GroupBox3.Width + 10
        fra_room.Top = kleppen_2.Top

        fra_unit7b.Left = fra_room.Left + fra_room.Width + 10
        fra_unit7b.Top = fra_wtw_a.Top

        fra_unit7a.Left = fra_unit7b.Left + fra_unit7b.Width + 20
        fra_unit7a.Top = fra_wtw_a.Top

        ' Starting three widths after fra_unit7a.Left leaves two widths free. For example, Left
        ' 300 and Width 50 put fra_unit2a at 450, and pbx_heatpump2 later fills the gap at
        ' 300+50+10 = 360.
        fra_unit2a.Left = fra_unit7a.Left + 3 * fra_unit7a.Width
        fra_unit2a.Top = fra_wtw_a.Top

        fra_unit2b.Left = fra_unit2a.Left + 2 * fra_unit2a.Width
        fra_unit2b.Top = fra_wtw_a.Top

        munit3.Left = fra_unit2b.Left + fra_unit2b.Width + 4
        munit3.Top = fra_wtw_a.Top
        fra_unit3.Left = munit3.Left + munit3.Width + 4
        fra_unit3.Top = fra_wtw_a.Top

        fra_unit1a.Left = fra_unit7a.Left
        ' Centres fra_unit1a on half of mbuitenunit's height. With heights 201 and 40, 100.5-20 =
        ' 80.5, and the implicit conversion to the integer Top rounds this to even, giving 80.
        fra_unit1a.Top = 0.5 * mbuitenunit.Height - 0.5 * fra_unit1a.Height

        fra_unit6b.Left = fra_unit2a.Left
        fra_unit6b.Top = fra_wtw_T.Top

        fra_qm_toev.Top = fra_wtw_T.Top + 0.5 * fra_wtw_T.Height - 0.5 * fra_qm_toev.Height
        fra_qm_toev.Left = fra_unit2b.Left

        ' Sits in the gap after fra_unit7a and is raised 10 pixels so it overlaps the bottom of
        ' the fra_unit2a row.
        pbx_heatpump2.Left = fra_unit7a.Left + fra_unit7a.Width + 10
        pbx_heatpump2.Top = fra_unit2a.Top + fra_unit2a.Height - 10

        lbl_e_input2.Left = pbx_heatpump2.Left
        lbl_e_input2.Top = pbx_heatpump2.Top + pbx_heatpump2.Height

        ' Each connector picture goes directly under its frame. munit4 and munit5 are not moved in
        ' this routine, so their connectors follow wherever those controls already are.
        pbx_munit1_c.Left = fra_unit1a.Left - 10
        pbx_munit1_c.Top = fra_unit1a.Top + fra_unit1a.Height

        pbx_munit2a_c.Left = fra_unit2a.Left
        pbx_munit2a_c.Top = fra_unit2a.Top + fra_unit2a.Height

        pbx_munit2b_c.Left = fra_unit2b.Left
        pbx_munit2b_c.Top = fra_unit2b.Top + fra_unit2b.Height

        pbx_munit3_c.Left = munit3.Left
        pbx_munit3_c.Top = munit3.Top + munit3.Height

        pbx_munit4_c.Left = munit4.Left
        pbx_munit4_c.Top = munit4.Top + munit4.Height

        pbx_munit5_c.Left = munit5.Left
        pbx_munit5_c.Top = munit5.Top + munit5.Height

        pbx_munit7a_c.Left = fra_unit7a.Left
        pbx_munit7a_c.Top = fra_unit7a.Top + fra_unit7a.Height

        pbx_munit7b_c.Left = fra_unit7b.Left
        pbx_munit7b_c.Top = fra_unit7b.Top + fra_unit7b.Height

        ' The kW frames sit directly above their unit, with Top equal to the unit's Top minus the
        ' frame's own height.
        fra_unit3_kw.Left = munit3.Left
        fra_unit3_kw.Top = munit3.Top - fra_unit3_kw.Height

        fra_unit4_kw.Left = munit4.Left
        fra_unit4_kw.Top = munit4.Top - fra_unit4_kw.Height

        fra_unit5_kw.Left = munit5.Left
        fra_unit5_kw.Top = munit5.Top - fra_unit5_kw.Height

        ' Labels go 3 pixels below the connector pictures, so they must be set after the pictures
        ' have been positioned.
        Lbl_UNIT1_Con.Left = pbx_munit1_c.Left + 1
        Lbl_UNIT1_Con.Top = pbx_munit1_c.Top + pbx_munit1_c.Height + 3

        Lbl_UNIT2a_Con.Left = pbx_munit2a_c.Left
        Lbl_UNIT2a_Con.Top = pbx_munit2a_c.Top + pbx_munit2a_c.Height + 3

        Lbl_UNIT2b_Con.Left = pbx_munit2b_c.Left
        Lbl_UNIT2b_Con.Top = pbx_munit2b_c.Top + pbx_munit2b_c.Height + 3

        Lbl_UNIT3_Con.Left = pbx_munit3_c.Left
        Lbl_UNIT3_Con.Top = pbx_munit3_c.Top + pbx_munit3_c.Height + 3

        Lbl_UNIT4_Con.Left = pbx_munit4_c.Left
        Lbl_UNIT4_Con.Top = pbx_munit4_c.Top + pbx_munit4_c.Height + 3

        Lbl_UNIT5_Con.Left = pbx_munit5_c.Left
        Lbl_UNIT5_Con.Top = pbx_munit5_c.Top + pbx_munit5_c.Height + 3

        Lbl_UNIT7a_Con.Left = pbx_munit7a_c.Left
        Lbl_UNIT7a_Con.Top = pbx_munit7a_c.Top + pbx_munit7a_c.Height + 3

        Lbl_UNIT7b_Con.Left = pbx_munit7b_c.Left
        Lbl_UNIT7b_Con.Top = pbx_munit7b_c.Top + pbx_munit7b_c.Height + 3

        Lbl_UNITs_Con.Left = fra_unit5.Left
        Lbl_UNITs_Con.Top = GroupBox2.Top


        ' Runs only after every control above has its final position.
        Call teken_kanalen_warmtepomp_warmtewisselaar_hoog_rendement()

    End Sub
    ''' <summary>
    ''' Follows the same chain as the first variant, but the row starts right of GroupBox5 and uses
    ''' fixed 22-pixel gaps after fra_unit2a and fra_unit2b. fra_room ends up at the far right of
    ''' the row, and this variant also positions munit4, fra_unit4 and munit6a.
    ''' </summary>
    Private Sub teken_model_warmtepomp_warmtewisselaar_adiab_koeling()
        'voorwaarde: mbuitenunit en munits zijn zodanig bepaald dat er structuur verder kan worden uitgebouwd

        mbuitenunit.Top = 0
        mbuitenunit.Left = 4

        fra_unit8.Left = 4
        fra_unit8.Top = fra_wtw_a.Top

        fra_unit7b.Left = GroupBox5.Left + GroupBox5.Width + 4
        fra_unit7b.Top = fra_wtw_a.Top

        fra_unit7a.Left = fra_unit7b.Left + fra_unit7b.Width + 10
        fra_unit7a.Top = fra_wtw_a.Top

        fra_unit2a.Left = fra_unit7a.Left + 3 * fra_unit7a.Width
        fra_unit2a.Top = fra_wtw_a.Top

        fra_unit2b.Left = fra_unit2a.Left + fra_unit2a.Width + 22
        fra_unit2b.Top = fra_wtw_a.Top

        munit3.Left = fra_unit2b.Left + fra_unit2b.Width + 22
        munit3.Top = fra_wtw_a.Top
        fra_unit3.Left = munit3.Left + munit3.Width + 4
        fra_unit3.Top = fra_wtw_a.Top

        fra_room.Left = fra_unit3.Left + fra_unit3.Width + 20
        ' Centres fra_room vertically on fra_unit3. With Top 100, height 60 and a room height of
        ' 40, the result is 100+30-20 = 110.
        fra_room.Top = fra_unit3.Top + 0.5 * fra_unit3.Height - 0.5 * fra_room.Height

        fra_unit1a.Left = fra_unit7b.Left
        fra_unit1a.Top = 0.5 * mbuitenunit.Height - 0.5 * fra_unit1a.Height

        ' munit4 shares the column of munit3 and the row of fra_unit1a. fra_unit4 then takes that
        ' same row at fra_unit2b's Left.
        munit4.Left = munit3.Left
        munit4.Top = fra_unit1a.Top

        fra_unit4.Left = fra_unit2b.Left
        fra_unit4.Top = munit4.Top

        ' Placed 10 pixels above the fra_unit1a row. fra_qm_toev goes to its right but is centred
        ' on fra_wtw_T instead.
        munit6a.Left = munit3.Left + munit3.Width + 10
        munit6a.Top = fra_unit1a.Top - 10
        fra_qm_toev.Left = munit6a.Left + munit6a.Width + 10
        fra_qm_toev.Top = fra_wtw_T.Top + 0.5 * fra_wtw_T.Height - 0.5 * fra_qm_toev.Height


        pbx_heatpump2.Left = fra_unit7a.Left + fra_unit7a.Width + 10
        pbx_heatpump2.Top = fra_unit2a.Top + fra_unit2a.Height - 10

        lbl_e_input2.Left = pbx_heatpump2.Left
        lbl_e_input2.Top = pbx_heatpump2.Top + pbx_heatpump2.Height

        pbx_munit1_c.Left = fra_unit1a.Left - 10
        pbx_munit1_c.Top = fra_unit1a.Top + fra_unit1a.Height

        pbx_munit2a_c.Left = fra_unit2a.Left
        pbx_munit2a_c.Top = fra_unit2a.Top + fra_unit2a.Height

        pbx_munit2b_c.Left = fra_unit2b.Left
        pbx_munit2b_c.Top = fra_unit2b.Top + fra_unit2b.Height

        pbx_munit3_c.Left = munit3.Left
        pbx_munit3_c.Top = munit3.Top + munit3.Height

        ' Reads munit4, which has just been moved above, so these lines must stay below that move.
        pbx_munit4_c.Left = munit4.Left
        pbx_munit4_c.Top = munit4.Top + munit4.Height

        pbx_munit5_c.Left = munit5.Left
        pbx_munit5_c.Top = munit5.Top + munit5.Height

        pbx_munit7a_c.Left = fra_unit7a.Left
        pbx_munit7a_c.Top = fra_unit7a.Top + fra_unit7a.Height

        pbx_munit7b_c.Left = fra_unit7b.Left
        pbx_munit7b_c.Top = fra_unit7b.Top + fra_unit7b.Height

        fra_unit3_kw.Left = munit3.Left
        fra_unit3_kw.Top = munit3.Top - fra_unit3_kw.Height

        fra_unit4_kw.Left = munit4.Left
        fra_unit4_kw.Top = munit4.Top - fra_unit4_kw.Height

        fra_unit5_kw.Left = munit5.Left
        fra_unit5_kw.Top = munit5.Top - fra_unit5_kw.Height

        Lbl_UNIT1_Con.Left = pbx_munit1_c.Left + 1
        Lbl_UNIT1_Con.Top = pbx_munit1_c.Top + pbx_munit1_c.Height + 3

        Lbl_UNIT2a_Con.Left = pbx_munit2a_c.Left
        Lbl_UNIT2a_Con.Top = pbx_munit2a_c.Top + pbx_munit2a_c.Height + 3

        Lbl_UNIT2b_Con.Left = pbx_munit2b_c.Left
        Lbl_UNIT2b_Con.Top = pbx_munit2b_c.Top + pbx_munit2b_c.Height + 3

        Lbl_UNIT3_Con.Left = pbx_munit3_c.Left
        Lbl_UNIT3_Con.Top = pbx_munit3_c.Top + pbx_munit3_c.Height + 3

        Lbl_UNIT4_Con.Left = pbx_munit4_c.Left
        Lbl_UNIT4_Con.Top = pbx_munit4_c.Top + pbx_munit4_c.Height + 3

        Lbl_UNIT5_Con.Left = pbx_munit5_c.Left
        Lbl_UNIT5_Con.Top = pbx_munit5_c.Top + pbx_munit5_c.Height + 3

        Lbl_UNIT7a_Con.Left = pbx_munit7a_c.Left
        Lbl_UNIT7a_Con.Top = pbx_munit7a_c.Top + pbx_munit7a_c.Height + 3

        Lbl_UNIT7b_Con.Left = pbx_munit7b_c.Left
        Lbl_UNIT7b_Con.Top = pbx_munit7b_c.Top + pbx_munit7b_c.Height + 3

        Lbl_UNITs_Con.Left = fra_unit5.Left
        Lbl_UNITs_Con.Top = GroupBox2.Top

        Call teken_kanalen_warmtepomp_warmtewisselaar_adiab_koeling()

    End Sub

    ''' <summary>
    ''' Horizontal anchors are fractions of munits.Width, so the diagram scales with that width,
    ''' while the upper rows use a fixed Top of 110. With a width of 1000, mbuitenunit sits at 400,
    ''' fra_unit8 at 550, fra_unit1a at 300, fra_unit2a and fra_unit2b at 150, fra_unit3 at 400 and
    ''' fra_unit4 at 700.
    ''' </summary>
    Private Sub teken_model_evmelor_dehumidification_before_heat_cold_regain()
        'voorwaarde: mbuitenunit en munits zijn zodanig bepaald dat er structuur verder kan worden uitgebouwd

        mbuitenunit.Top = 0
        mbuitenunit.Left = 0.4 * munits.Width

        fra_unit8.Top = 0
        fra_unit8.Left = 0.55 * munits.Width
        fra_unit1a.Top = 110
        fra_unit1a.Left = 0.3 * munits.Width

        fra_unit2a.Left = 0.15 * munits.Width
        fra_unit2b.Top = 110
        fra_unit2b.Left = fra_unit2a.Left
        ' Stacks fra_unit2a under fra_unit2b, leaving room for 2b's connector picture, its label
        ' and 10 pixels. Only heights are read here, so the later moves of those two controls
        ' don't affect the result. For example, 110+60+20+15+10 = 215.
        fra_unit2a.Top = fra_unit2b.Top + fra_unit2b.Height + pbx_munit2b_c.Height + Lbl_UNIT2b_Con.Height + 10
        fra_unit3.Top = fra_unit2a.Top
        fra_unit3.Left = 0.4 * munits.Width

        fra_unit4.Top = 110
        fra_unit4.Left = 0.7 * munits.Width
        ' fra_room and fra_qm_toev both get the Top that centres fra_qm_toev on fra_unit4, so they
        ' share one row.
        fra_room.Top = fra_unit4.Top + 0.5 * fra_unit4.Height - 0.5 * fra_qm_toev.Height
        fra_room.Left = fra_unit4.Left + fra_unit4.Width + 10
        fra_qm_toev.Top = fra_room.Top
        fra_qm_toev.Left = fra_room.Left + fra_room.Width + 10

        fra_wtw_1.Top = fra_unit1a.Top + fra_unit1a.Height + 5
        fra_wtw_1.Left = fra_unit1a.Left - 30

        fra_wtw_2.Top = fra_wtw_1.Top
        fra_wtw_2.Left = fra_unit8.Left

        ' Builds a chain from right to left. munit6a takes fra_qm_toev's Left, then munit5 and
        ' fra_unit5 each subtract their own width plus 10, so fra_qm_toev must already be placed.
        munit6a.Top = fra_unit2a.Top - 10
        munit6a.Left = fra_qm_toev.Left
        munit5.Top = fra_unit2a.Top
        munit5.Left = munit6a.Left - munit5.Width - 10
        fra_unit5.Top = fra_unit2a.Top
        fra_unit5.Left = munit5.Left - fra_unit5.Width - 10

        pbx_munit2a_c.Left = fra_unit2a.Left
        pbx_munit2a_c.Top = fra_unit2a.Top + fra_unit2a.Height

        pbx_munit2b_c.Left = fra_unit2b.Left
        pbx_munit2b_c.Top = fra_unit2b.Top + fra_unit2b.Height

        pbx_munit4_c.Left = fra_unit4.Left
        pbx_munit4_c.Top = fra_unit4.Top + fra_unit4.Height

        pbx_munit5_c.Left = fra_unit5.Left
        pbx_munit5_c.Top = fra_unit5.Top + fra_unit5.Height

        pbx_munit8_c.Left = fra_unit8.Left
        pbx_munit8_c.Top = fra_unit8.Top + fra_unit8.Height

        ' The picture sits just above fra_unit2b and 60 pixels to its left. pbx_plus is centred
        ' horizontally over it, 30 pixels higher.
        pbx_heatpump.Left = fra_unit2b.Left - 60
        pbx_heatpump.Top = fra_unit2b.Top - pbx_heatpump.Height

        pbx_plus.Left = pbx_heatpump.Left + 0.5 * pbx_heatpump.Width - 0.5 * pbx_plus.Width
        pbx_plus.Top = pbx_heatpump.Top - 30

        Lbl_UNIT2a_Con.Left = pbx_munit2a_c.Left
        Lbl_UNIT2a_Con.Top = pbx_munit2a_c.Top + pbx_munit2a_c.Height + 3

        Lbl_UNIT2b_Con.Left = pbx_munit2b_c.Left
        Lbl_UNIT2b_Con.Top = pbx_munit2b_c.Top + pbx_munit2b_c.Height + 3

        Lbl_UNIT4_Con.Left = pbx_munit4_c.Left
        Lbl_UNIT4_Con.Top = pbx_munit4_c.Top + pbx_munit4_c.Height + 3

        Lbl_UNIT5_Con.Left = pbx_munit5_c.Left
        Lbl_UNIT5_Con.Top = pbx_munit5_c.Top + pbx_munit5_c.Height + 3

        Lbl_UNIT8_Con.Left = pbx_munit8_c.Left
        Lbl_UNIT8_Con.Top = pbx_munit8_c.Top + pbx_munit8_c.Height + 3

        Lbl_UNITs_Con.Left = munit6a.Left
        ' Offset below munit6a by a connector picture's height minus 10, rather than below a
        ' connector of its own.
        Lbl_UNITs_Con.Top = munit6a.Top + munit6a.Height + pbx_munit2a_c.Height - 10

        lbl_e_input2.Left = pbx_heatpump.Left + pbx_heatpump.Width
        lbl_e_input2.Top = pbx_heatpump.Top + 0.5 * pbx_heatpump.Height

        ' These two labels stack upward above pbx_plus, each shifted further left than the one
        ' below it.
        Lbl_UNIT_kw.Left = pbx_plus.Left - 10
        Lbl_UNIT_kw.Top = pbx_plus.Top - pbx_plus.Height
        Lbl_UNIT_t1.Left = Lbl_UNIT_kw.Left - 30
        Lbl_UNIT_t1.Top = Lbl_UNIT_kw.Top - Lbl_UNIT_kw.Height


        Call teken_kanalen_evmelor_dehumidification_before_heat_cold_regain()

    End Sub
#End Region

    ''' <summary>
    ''' The selected index of Cbo_wtw_k decides what the scrollbar means. Indices 0–3 and 5–7 store
    ''' Hsb_wtw_w as a percentage, while 4 and 9 zero wtw_rendement and read Hsb_wtw_w_koelen
    ''' instead. Any other index, including -1 when nothing is selected, changes nothing.
    ''' </summary>
    Private Sub Hsb_wtw_w_Scroll(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Hsb_wtw_w.Scroll
        Select Case Cbo_wtw_k.SelectedIndex
            Case 0, 1, 2, 3, 5, 6, 7
                'rendement warmtewisseling
                wtw_rendement = Hsb_wtw_w.Value
                lbl_wtw_waarde.Text = "wtw: " & wtw_rendement & "%"
            Case 4, 9
                wtw_rendement = 0
                ' The / operator yields a Double, so a scrollbar value of 215 becomes 21.5, with
                ' one decimal place.
                obj_wtw_a.waarde = Hsb_wtw_w_koelen.Value / 10
                lbl_wtw_waarde.Text = Hsb_wtw_w_koelen.Value / 10 & " 'C"
        End Select
    End Sub
End Class
