' Rebuilds the Form4 schematic each time a different entry is picked in Cbo_wtw_k. The handler
' first clears the frames and objects through wis_frame and wis_objecten. Then, for the selected
' index, it shows the controls of that layout, assigns the pictures and puts the scroll bars back
' to fixed starting values. It copies those values into the shared fields tw_v_rend, wtw_rendement
' and obj_wtw_a.waarde and into the bars' labels. The heat pump layouts also reset the outdoor
' temperature to 14.0 and run obj_buiten.berekening, and every case ends with a teken_model
' routine that runs after that layout's shared values are in place.
Imports System.Math
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change of Cbo_wtw_k.SelectedIndex, including changes made from code. An index
    ''' with no matching Case, such as -1 when the selection is cleared or 9 and up, still runs the
    ''' clearing calls, the lbl_v_terug text and the button placement, and then leaves the form with
    ''' no layout switched on.
    ''' </summary>
    Private Sub Cbo_wtw_k_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbo_wtw_k.SelectedIndexChanged
        '########################################################################################
        '   model opbouwen bij keuze van verschillende systemen 
        '########################################################################################

        ' start met deze toekomstige alternatien worden meegenomen . op beide interfaces !!
        wis_frame()
        ' Both clearing calls run before the Select Case, so each branch only switches on its own
        ' controls; a control a branch does not touch stays as these calls leave it. lbl_v_terug
        ' then shows v_terug rounded to two places, so 7.456 reads "7.46 g/kg".
        wis_objecten()

        '1. Cbo_wtw_selected_item
        lbl_v_terug.Text = Math.Round(v_terug, 2) & " g/kg"
        '2. model opbouwen:
        Btn_print_screen.Left = munits.Width - Btn_print_screen.Width - 20
        ' Together with the Left line above, this pins the print button 20 pixels in from the
        ' lower right corner of munits: a 900 by 600 munits with a 100 by 30 button gives Left 780
        ' and Top 550.
        Btn_print_screen.Top = munits.Height - Btn_print_screen.Height - 20

        '################################################################
        '### 1 . passieve  wtw   ## tegenstroom  ###
        '################################################################

        Select Case Cbo_wtw_k.SelectedIndex

            ' Cases 0 to 8 each build one layout, so this index order must match the item order in
            ' Cbo_wtw_k. Case 0 shows the core frames and adds pbx_munit2 and pbx_munit7, whose
            ' pictures depend on two temperatures.
            Case 0      '   tegenstroom woa
                ' The height of 208 is set here and in most other cases. Only case 8 also changes
                ' the width of mbuitenunit, and no case sets that width back.
                mbuitenunit.Height = 208
                lbl_MBUNIT_ekj.Visible = True

                lbl_qm_buit.Visible = True
                lbl_qm_buit_m3.Visible = True
                lbl_qm_buit_m3_h.Visible = True
                kleppen_1.Visible = True
                GroupBox3.Visible = True
                fra_unit1a.Visible = True
                fra_wtw_T.Visible = True
                fra_unit2b.Visible = True
                Lbl_UNIT2b_ld.Visible = True
                pbx_munit2.Visible = True
                munit3.Visible = True
                fra_unit3.Visible = True
                munit4.Visible = True
                fra_unit4.Visible = True
                munit5.Visible = True
                fra_unit5.Visible = True
                kleppen_2.Visible = True
                kleppen_3.Visible = True
                GroupBox5.Visible = True
                hsb_kleppen.Visible = True
                lbl_klep_servo.Visible = True

                fra_unit7b.Visible = True
                pbx_munit7.Visible = True
                fra_wtw_a.Visible = True
                munit6a.Visible = True

                ' fra_unit8 copies whatever width mbuitenunit has at this moment, which is 80 if
                ' case 8 ran earlier and nothing has changed it since.
                fra_unit8.Width = mbuitenunit.Width
                ' draw setup
                If obj_munit2b.temp >= obj_munit6a.temp Then
                    ' The comparison of obj_munit2b and obj_munit6a decides which side gets the
                    ' mverwarmen picture. Equal temperatures take this branch, so at 20.0 and 20.0
                    ' pbx_munit2 shows mverwarmen and pbx_munit7 shows mkoelen.
                    pbx_munit2.Image = mverwarmen.Image
                    pbx_munit7.Image = mkoelen.Image

                Else
                    ' Reached only when obj_munit6a is strictly warmer, for example 18.0 against
                    ' 22.0, which swaps the two pictures.
                    pbx_munit2.Image = mkoelen.Image
                    pbx_munit7.Image = mverwarmen.Image
                End If

                pbx_k_wtw.Image = mpomp.Image

                ' Each bar is given its value before the field is read from it, so the field and
                ' the label take the bar's new value. Here tw_v_rend becomes 0 and the label reads
                ' "tw_H2O 0%".
                With Hsb_tw_v_rendement
                    .Visible = False
                    .Value = 0
                    tw_v_rend = Hsb_tw_v_rendement.Value
                    Lbl_tw_v_rend.Text = "tw_H2O " & tw_v_rend & "%"
                End With
                With lbl_wtw_waarde
                    .Visible = True
                End With
                With Hsb_wtw_w
                    .Visible = True
                    ' Maximum is raised to 100 before Value is assigned, because a WinForms scroll
                    ' bar throws ArgumentOutOfRangeException when Value lies outside Minimum to
                    ' Maximum.
                    .Maximum = 100
                    .Value = 40
                    ' wtw_rendement starts at 40 in this layout. Cases 1 to 7 start it at 50, 80,
                    ' 90, 0, 40, 50 and 50, and case 8 leaves it unchanged.
                    wtw_rendement = Hsb_wtw_w.Value
                    lbl_wtw_waarde.Text = "wtw: " & wtw_rendement & "%"
                End With
                ' Drawing comes last, after the pictures, bars and efficiency fields of this
                ' layout are set. Case 2 and case 4 call the same routine with other pictures and
                ' bar values.
                teken_model_wtw()
                '###############################################################
                '### 2. passieve  wtw   ## kruisstroom ###
                '################################################################
            Case 1      '  kruisstroom woa
                ' Case 1 shows nearly the same frames as case 0, adds fra_qm_toev and fra_room,
                ' and leaves out fra_wtw_T, fra_wtw_a, pbx_munit2 and pbx_munit7. It assigns no
                ' pictures, so any images it shows are whatever they held before.
                mbuitenunit.Height = 208
                lbl_MBUNIT_ekj.Visible = True

                lbl_qm_buit.Visible = True
                lbl_qm_buit_m3.Visible = True
                lbl_qm_buit_m3_h.Visible = True
                Lbl_UNIT2b_ld.Visible = True
                kleppen_1.Visible = True
                GroupBox3.Visible = True
                fra_unit1a.Visible = True
                munit6a.Visible = True
                fra_qm_toev.Visible = True
                fra_room.Visible = True
                kleppen_2.Visible = True
                kleppen_3.Visible = True
                hsb_kleppen.Visible = True
                lbl_klep_servo.Visible = True
                GroupBox5.Visible = True

                fra_unit7b.Visible = True
                fra_unit2b.Visible = True
                munit3.Visible = True
                fra_unit3.Visible = True
                munit4.Visible = True
                fra_unit4.Visible = True
                munit5.Visible = True
                fra_unit5.Visible = True

                fra_unit8.Width = mbuitenunit.Width

                ' draw model
                With Hsb_tw_v_rendement
                    .Visible = False
                    .Value = 0
                    tw_v_rend = Hsb_tw_v_rendement.Value
                    Lbl_tw_v_rend.Text = "tw_H2O " & tw_v_rend & "%"
                End With
                With lbl_wtw_waarde
                    .Visible = True
                End With
                With Hsb_wtw_w
                    .Visible = True
                    .Maximum = 100
                    ' Starting value 50 gives wtw_rendement 50 and the label "wtw: 50%".
                    .Value = 50
                    wtw_rendement = Hsb_wtw_w.Value
                    lbl_wtw_waarde.Text = "wtw: " & wtw_rendement & "%"
                End With
                ' Only case 1 draws through teken_model_kruisstroom.
                teken_model_kruisstroom()
                '###############################################################
                '### 3. passieve  wtw   ## regeneratief###
                '################################################################

            Case 2      '   regeneratief
                ' Case 2 and case 3 are the only layouts that leave Hsb_tw_v_rendement visible and
                ' give it a nonzero start. Both also show lbl_v_terug.
                mbuitenunit.Height = 208
                Lbl_tw_v_rend.Visible = True
                lbl_MBUNIT_ekj.Visible = True
                lbl_qm_buit.Visible = True

                lbl_qm_buit_m3.Visible = True
                lbl_qm_buit_m3_h.Visible = True
                kleppen_1.Visible = True
                GroupBox3.Visible = True
                fra_unit1a.Visible = True
                fra_wtw_T.Visible = True
                fra_unit2b.Visible = True
                Lbl_UNIT2b_ld.Visible = True
                munit3.Visible = True
                fra_unit3.Visible = True
                munit4.Visible = True
                fra_unit4.Visible = True
                munit5.Visible = True
                fra_unit5.Visible = True
                kleppen_2.Visible = True
                kleppen_3.Visible = True
                hsb_kleppen.Visible = True
                lbl_klep_servo.Visible = True
                GroupBox5.Visible = True

                fra_unit7b.Visible = True
                fra_wtw_a.Visible = True
                munit6a.Visible = True
                fra_qm_toev.Visible = True
                fra_room.Visible = True
                fra_unit8.Width = mbuitenunit.Width
                lbl_v_terug.Visible = True
                pbx_munit2.Image = mverwarmen.Image
                pbx_munit7.Image = mkoelen.Image
                ' pbx_k_wtw gets mwarmtewiel here, where cases 0 and 4 give it mpomp and
                ' warmtepomp_2.
                pbx_k_wtw.Image = mwarmtewiel.Image
                pbx_munit2.Visible = True
                pbx_munit7.Visible = True
                ' The heat pump labels are hidden explicitly in this layout, whatever state they
                ' had before.
                lbl_e_input2.Visible = False
                lbl_evaporator.Visible = False
                lbl_condensor.Visible = False
                Lbl_UNIT7a_Con.Visible = True
                pbx_munit7a_c.Visible = True
                With Hsb_wtw_w
                    .Visible = True
                    .Maximum = 100
                    ' Starts at 80%. Hsb_tw_v_rendement below starts at 50, so tw_v_rend is 50 and
                    ' its label reads "tw_H2O 50%".
                    .Value = 80
                    wtw_rendement = Hsb_wtw_w.Value
                    lbl_wtw_waarde.Visible = True
                    lbl_wtw_waarde.Text = "wtw: " & wtw_rendement & "%"
                End With
                With Hsb_tw_v_rendement
                    .Visible = True
                    .Value = 50
                    tw_v_rend = Hsb_tw_v_rendement.Value
                    Lbl_tw_v_rend.Text = "tw_H2O " & tw_v_rend & "%"
                End With
                teken_model_wtw()
                '###############################################################
                '### 4. Kanaaltherm  wtw   ## totaal   ###
                '################################################################

            Case 3      '   kanaaltherm 
                ' Case 3 does not set the height of mbuitenunit and hides none of its own
                ' controls; it shows pbx_kantherm as its picture.
                Lbl_tw_v_rend.Visible = True
                lbl_MBUNIT_ekj.Visible = True

                lbl_qm_buit.Visible = True
                lbl_qm_buit_m3.Visible = True
                lbl_qm_buit_m3_h.Visible = True
                munit3.Visible = True
                fra_unit3.Visible = True
                munit4.Visible = True
                fra_unit4.Visible = True
                munit5.Visible = True
                fra_unit5.Visible = True
                munit6a.Visible = True
                fra_qm_toev.Visible = True
                fra_room.Visible = True

                Lbl_UNIT2b_ld.Visible = True
                lbl_v_terug.Visible = True
                Lbl_tw_v_rend.Visible = True
                lbl_wtw_waarde.Visible = True
                ' Fixed at 68 pixels. This is the only case where fra_unit8's width is neither
                ' copied from mbuitenunit nor set to 80.
                fra_unit8.Width = 68
                pbx_kantherm.Visible = True

                With hsb_kleppen
                    ' The damper bar is zeroed before sturing_kleppen runs, so that routine runs
                    ' with the bar at 0. Cases 4 to 8 repeat the same pair, while cases 0 to 2
                    ' leave the bar as it was.
                    .Value = 0
                    sturing_kleppen()
                End With

                With Hsb_wtw_w
                    .Visible = True
                    .Maximum = 100
                    ' Starts at 90, giving wtw_rendement 90 and the label "wtw: 90%".
                    .Value = 90
                    wtw_rendement = Hsb_wtw_w.Value
                    lbl_wtw_waarde.Text = "wtw: " & wtw_rendement & "%"
                End With

                With Hsb_tw_v_rendement
                    .Visible = True
                    .Value = 50
                    tw_v_rend = Hsb_tw_v_rendement.Value
                    Lbl_tw_v_rend.Text = "tw_H2O " & tw_v_rend & "%"
                End With
                teken_model_kantherm()
                teken_model_kantherm()
                '###############################################################
                '### 5. Warmtepomp   ## bij 16 m3/h  ###
                '################################################################

            Case 4      ' Warmtepomp
                ' Case 4 swaps the efficiency bar for the COP and cooling bars: Hsb_wtw_w is
                ' hidden and zeroed, while Hsb_wtw_w_cop and Hsb_wtw_w_koelen are shown along with
                ' the compressor, condenser and evaporator pictures.
                mbuitenunit.Height = 208
                lbl_MBUNIT_ekj.Visible = True

                lbl_qm_buit.Visible = True
                lbl_qm_buit_m3.Visible = True
                lbl_qm_buit_m3_h.Visible = True
                kleppen_1.Visible = True
                GroupBox3.Visible = True
                fra_unit1a.Visible = True
                fra_wtw_T.Visible = True
                fra_unit2b.Visible = True
                munit3.Visible = True
                fra_unit3.Visible = True
                munit4.Visible = True
                fra_unit4.Visible = True
                munit5.Visible = True
                fra_unit5.Visible = True
                kleppen_2.Visible = True
                kleppen_3.Visible = True
                hsb_kleppen.Visible = True
                lbl_klep_servo.Visible = True
                GroupBox5.Visible = True

                fra_unit7b.Visible = True
                fra_wtw_a.Visible = True
                munit6a.Visible = True
                fra_qm_toev.Visible = True
                fra_room.Visible = True

                Hsb_wtw_w_cop.Visible = True
                Lbl_UNIT2b_ld.Visible = True
                lbl_wtw_w_cop.Visible = True
                lbl_wtw_w_koelen.Visible = True
                lbl_e_input.Visible = True
                lbl_evaporator.Visible = True
                lbl_condensor.Visible = True
                Hsb_wtw_w_koelen.Visible = True
                fra_unit8.Width = mbuitenunit.Width
                lbl_compres.Visible = True
                lbl_conden.Visible = True
                lbl_evapora.Visible = True
                lbl_e_input.Visible = True
                lbl_kw_1.Visible = True
                lbl_kw_2.Visible = True


                ' lbl_e_input is placed against the right edge of pbx_k_wtw: Left 300 and Width 60
                ' give 360.
                lbl_e_input.Left = pbx_k_wtw.Left + pbx_k_wtw.Width
                ' 0.5 times the height is a Double, so the sum is turned back into an Integer by
                ' implicit conversion with banker's rounding. Top 100 and Height 41 give 120.5,
                ' which is stored as 120.
                lbl_e_input.Top = pbx_k_wtw.Top + 0.5 * pbx_k_wtw.Height

                pbx_munit2.Visible = True
                pbx_munit7.Visible = True
                Pbx_compressor.Visible = True

                Pbx_condensor.Visible = True
                Pbx_evaporator.Visible = True

                pbx_munit2.Image = mverwarmen.Image
                pbx_munit7.Image = mkoelen.Image
                pbx_k_wtw.Image = warmtepomp_2.Image

                With hsb_kleppen
                    .Value = 0
                    ' sturing_kleppen runs only after the pictures above are assigned and the bar
                    ' is at 0.
                    sturing_kleppen()

                End With
                With Hsb_tw_v_rendement
                    .Visible = False
                    .Value = 0
                    tw_v_rend = Hsb_tw_v_rendement.Value
                    Lbl_tw_v_rend.Text = "tw_H2O " & tw_v_rend & "%"
                End With

                With Hsb_wtw_w_cop
                    .Visible = True
                    lbl_wtw_w_cop.Visible = True
                    ' The COP bar's Value is not reset, so the label shows the bar's current value
                    ' divided by ten: a value of 35 reads "cop=3.5".
                    lbl_wtw_w_cop.Text = "cop=" & Hsb_wtw_w_cop.Value / 10
                End With
                With Hsb_wtw_w
                    .Visible = False
                    ' Maximum is not changed here, so the value 0 has to fall inside the bar's
                    ' current range.
                    .Value = 0
                    ' wtw_rendement is set to the literal 0 rather than read from the bar. The
                    ' label then shows a temperature instead of a percentage: 0 / 10 gives "0'C".
                    wtw_rendement = 0
                    lbl_wtw_waarde.Text = Hsb_wtw_w.Value / 10 & "'C"
                End With
                With Hsb_wtw_w_koelen
                    ' Minimum is set before Maximum and Value, so the value 50 fits the new range.
                    ' After division by ten the bar spans 5.0 to 30.0.
                    .Minimum = 50
                    .Maximum = 300
                    .Value = 50
                    ' The / operator gives a Double, so a bar value of 50 makes obj_wtw_a.waarde 5
                    ' and the label reads "Cool: 5".
                    obj_wtw_a.waarde = Hsb_wtw_w_koelen.Value / 10
                    lbl_wtw_w_koelen.Text = "Cool: " & Hsb_wtw_w_koelen.Value / 10
                End With

                teken_model_wtw()
                '###############################################################
                '### 6. Warmtepomp - warmtewisselaar ###
                '################################################################
            Case 5      'warmtepomp_warmtewisselaar
                ' Case 5 adds fra_unit2a, fra_unit6b, fra_unit7a and fra_unit8 to the core frames
                ' and drives Cbo_unit3, Cbo_unit4 and Cbo_unit5 to index 6.
                mbuitenunit.Height = 208
                lbl_MBUNIT_ekj.Visible = True

                lbl_qm_buit.Visible = True
                lbl_qm_buit_m3.Visible = True
                lbl_qm_buit_m3_h.Visible = True
                kleppen_1.Visible = True
                GroupBox3.Visible = True
                fra_unit1a.Visible = True
                fra_wtw_T.Visible = True
                fra_unit2a.Visible = True
                fra_unit2b.Visible = True
                munit3.Visible = True
                fra_unit3.Visible = True
                munit4.Visible = True
                fra_unit4.Visible = True
                munit5.Visible = True
                fra_unit5.Visible = True
                fra_unit8.Visible = True

                kleppen_2.Visible = True
                kleppen_3.Visible = True
                lbl_klep_servo.Visible = True
                hsb_kleppen.Visible = True
                GroupBox5.Visible = True

                fra_unit7b.Visible = True
                fra_unit7a.Visible = True
                fra_wtw_a.Visible = True
                fra_unit6b.Visible = True
                munit6a.Visible = True
                fra_qm_toev.Visible = True
                fra_room.Visible = True

                Lbl_UNIT2b_kw.Visible = True
                lbl_UNIT7b_kw.Visible = True
                ' When the index changes, setting SelectedIndex raises that combo box's
                ' SelectedIndexChanged event. The handlers of these three boxes therefore run
                ' here, before the bars and outdoor values below are reset. Index 6 needs at least
                ' seven items in each box.
                Cbo_unit3.SelectedIndex = 6 'input wtw / k_wtw
                Cbo_unit4.SelectedIndex = 6 'input wtw / k_wtw
                Cbo_unit5.SelectedIndex = 6 'input wtw / k_wtw
                fra_unit8.Width = mbuitenunit.Width
                Lbl_UNIT2b_kw.Visible = True
                lbl_UNIT7b_kw.Visible = True
                lbl_compres.Visible = True
                lbl_conden.Visible = True
                lbl_evapora.Visible = True
                Pbx_unit2b.Visible = True
                pbx_munit7a_c.Visible = True
                Pbx_unit7b.Visible = True
                Pbx_compressor.Visible = True

                Pbx_condensor.Visible = True
                Pbx_evaporator.Visible = True

                ' These two pictures are assigned again further down with plus and minus the other
                ' way round. The later assignments are what is shown: Pbx_unit2b with pbx_plus and
                ' Pbx_unit7b with pbx_min.
                Pbx_unit2b.Image = pbx_min.Image
                Pbx_unit7b.Image = pbx_plus.Image
                Lbl_UNIT7a_Con.Visible = True

                ' draw model
                lbl_e_input.Visible = True

                lbl_compres.Visible = True
                lbl_conden.Visible = True
                lbl_evapora.Visible = True

                ' Here the label is placed against pbx_heatpump instead of pbx_k_wtw, by the same
                ' right-edge and half-height rule as case 4.
                lbl_e_input.Left = pbx_heatpump.Left + pbx_heatpump.Width
                lbl_e_input.Top = pbx_heatpump.Top + 0.5 * pbx_heatpump.Height

                ' pbx_kantherm is hidden explicitly, so the case 3 picture cannot show through in
                ' this layout.
                pbx_kantherm.Visible = False
                pbx_heatpump.Visible = True

                pbx_munit2.Visible = True
                pbx_munit7.Visible = True
                Pbx_unit2b.Visible = True
                Pbx_unit7b.Visible = True
                Pbx_compressor.Visible = True
                Pbx_condensor.Visible = True
                Pbx_evaporator.Visible = True
                pbx_munit2.Image = mverwarmen.Image
                pbx_munit7.Image = mkoelen.Image
                Pbx_unit2b.Image = pbx_plus.Image
                Pbx_unit7b.Image = pbx_min.Image

                pbx_k_wtw.Visible = True
                pbx_k_wtw.Image = heatexchange.Image

                With hsb_kleppen
                    .Value = 0
                    sturing_kleppen()
                End With
                With Hsb_tw_v_rendement
                    .Visible = False
                    .Value = 0
                    tw_v_rend = Hsb_tw_v_rendement.Value
                    Lbl_tw_v_rend.Text = "tw_H2O " & tw_v_rend & "%"
                End With

                With lbl_wtw_waarde
                    .Visible = True
                End With
                With Hsb_wtw_w
                    .Visible = True
                    .Maximum = 100
                    .Value = 40
                    wtw_rendement = Hsb_wtw_w.Value
                    lbl_wtw_waarde.Text = "wtw: " & wtw_rendement & "%"
                End With
                With Hsb_wtw_w_cop
                    .Visible = True
                    lbl_wtw_w_cop.Visible = True
                    lbl_wtw_w_cop.Text = "cop=" & Hsb_wtw_w_cop.Value / 10
                End With
                With Hsb_wtw_w_koelen
                    .Visible = True
                    ' Only Value is set here. The bar keeps its current Minimum and Maximum, and
                    ' 50 has to fall inside them.
                    .Value = 50
                    obj_wtw_a.waarde = Hsb_wtw_w_koelen.Value / 10
                    lbl_wtw_w_koelen.Visible = True
                    lbl_wtw_w_koelen.Text = "Cool: " & Hsb_wtw_w_koelen.Value / 10
                End With
                ' The outdoor bar is reset to 140, which makes obj_buiten.temp 14.0. berekening is
                ' handed the object's own fields after temp is set, so it runs with 14.0 and the
                ' current pressure and humidity fields.
                hsb_mb_t.Value = 140
                obj_buiten.temp = hsb_mb_t.Value / 10
                obj_buiten.berekening(obj_buiten.luchtdruk, _
                                           obj_buiten.temp, _
                                           obj_buiten.rel_vocht, _
                                           obj_buiten.abs_vocht, _
                                           obj_buiten.ntb, _
                                           obj_buiten.enthalpie)
                ' In case 5 the cooling value goes to obj_munit7b, while cases 6 to 8 give it to
                ' obj_munit2b. With the bar at 50 the temperature becomes 5.0.
                obj_munit7b.temp = obj_wtw_a.waarde
                ' tekst_bunit runs after obj_buiten has been passed through berekening and before
                ' the model is drawn.
                tekst_bunit()
                teken_model_warmtepomp_warmtewisselaar()

                '###############################################################
                '### 7. Warmtepomp - warmtepomp ###
                '################################################################
            Case 6      'warmtepomp_warmtepomp_hoog_rendement 
                ' Case 6 leaves out munit4, munit5, fra_unit4, fra_unit5, fra_room and munit6a,
                ' and shows pbx_heatpump2 rather than pbx_heatpump.
                mbuitenunit.Height = 208
                lbl_MBUNIT_ekj.Visible = True

                lbl_qm_buit.Visible = True
                lbl_qm_buit_m3.Visible = True
                lbl_qm_buit_m3_h.Visible = True
                kleppen_1.Visible = True
                GroupBox3.Visible = True
                fra_unit1a.Visible = True
                fra_unit2a.Visible = True
                fra_unit2b.Visible = True
                munit3.Visible = True
                fra_unit3.Visible = True
                fra_qm_toev.Visible = True
                fra_unit6b.Visible = True
                fra_unit7a.Visible = True
                fra_unit7b.Visible = True
                GroupBox5.Visible = True
                hsb_kleppen.Visible = True
                kleppen_2.Visible = True
                kleppen_3.Visible = True
                lbl_klep_servo.Visible = True
                lbl_evaporator.Visible = True
                lbl_condensor.Visible = True
                lbl_e_input2.Visible = True
                Pbx_compressor.Visible = True
                Pbx_condensor.Visible = True
                Pbx_evaporator.Visible = True
                lbl_compres.Visible = True
                lbl_conden.Visible = True
                lbl_evapora.Visible = True
                pbx_heatpump2.Visible = True
                Lbl_UNIT2b_kw.Visible = True
                lbl_UNIT7b_kw.Visible = True

                ' Only Cbo_unit3 is driven to index 6 here, which fires its handler when the index
                ' changes. Cbo_unit4 and Cbo_unit5 keep their selections.
                Cbo_unit3.SelectedIndex = 6 'input wtw / k_wtw

                With hsb_kleppen
                    .Value = 0
                    sturing_kleppen()

                End With

                With Hsb_tw_v_rendement
                    .Visible = False
                    .Value = 0
                    tw_v_rend = Hsb_tw_v_rendement.Value
                    Lbl_tw_v_rend.Text = "tw_H2O " & tw_v_rend & "%"
                End With
                With lbl_wtw_waarde
                    .Visible = True
                End With
                With Hsb_wtw_w
                    .Visible = True
                    .Maximum = 100
                    .Value = 50
                    wtw_rendement = Hsb_wtw_w.Value
                    lbl_wtw_waarde.Text = "wtw: " & wtw_rendement & "%"
                End With
                With Hsb_wtw_w_cop
                    .Visible = True
                    lbl_wtw_w_cop.Visible = True
                    lbl_wtw_w_cop.Text = "cop=" & Hsb_wtw_w_cop.Value / 10
                End With
                With Hsb_wtw_w_koelen
                    .Visible = True
                    .Minimum = 50
                    .Maximum = 300
                    .Value = 50
                    ' Same range and start as case 4, so obj_wtw_a.waarde is 5 and the label reads
                    ' "Cool: 5".
                    obj_wtw_a.waarde = Hsb_wtw_w_koelen.Value / 10
                    lbl_wtw_w_koelen.Visible = True
                    lbl_wtw_w_koelen.Text = "Cool: " & Hsb_wtw_w_koelen.Value / 10
                End With
                hsb_mb_t.Value = 140
                obj_buiten.temp = hsb_mb_t.Value / 10
                obj_buiten.berekening(obj_buiten.luchtdruk, _
                                           obj_buiten.temp, _
                                           obj_buiten.rel_vocht, _
                                           obj_buiten.abs_vocht, _
                                           obj_buiten.ntb, _
                                           obj_buiten.enthalpie)
                ' The 5.0 cooling value goes to obj_munit2b, not obj_munit7b as in case 5.
                obj_munit2b.temp = obj_wtw_a.waarde
                tekst_bunit()

                teken_model_warmtepomp_warmtewisselaar_hoog_rendement()
                '###############################################################
                '### 8.  warmtepomp - warmtepomp met adiab koeling  
                '################################################################
            Case 7      '   warmtepomp-warmtepomp-adiab 
                ' Case 7 follows case 6 but adds munit4, fra_unit4, fra_room and munit6a, and
                ' hides some frames explicitly.
                mbuitenunit.Height = 208
                lbl_MBUNIT_ekj.Visible = True

                lbl_qm_buit.Visible = True
                lbl_qm_buit_m3.Visible = True
                lbl_qm_buit_m3_h.Visible = True
                fra_unit8.Width = mbuitenunit.Width

                ' These five controls are switched off directly, so they stay hidden in this
                ' layout whatever state they had.
                fra_wtw_T.Visible = False
                fra_wtw_a.Visible = False
                fra_unit5.Visible = False
                munit5.Visible = False
                fra_unit6b.Visible = False
                hsb_kleppen.Visible = True
                kleppen_1.Visible = True
                GroupBox3.Visible = True
                fra_unit1a.Visible = True
                fra_unit2a.Visible = True
                fra_unit2b.Visible = True
                munit3.Visible = True
                fra_unit3.Visible = True
                fra_room.Visible = True
                fra_qm_toev.Visible = True
                munit6a.Visible = True
                munit4.Visible = True
                fra_unit4.Visible = True
                fra_unit7a.Visible = True
                fra_unit7b.Visible = True
                GroupBox5.Visible = True
                kleppen_2.Visible = True
                kleppen_3.Visible = True
                lbl_klep_servo.Visible = True
                lbl_evaporator.Visible = True
                lbl_condensor.Visible = True
                lbl_e_input2.Visible = True
                Lbl_UNIT2b_kw.Visible = True
                lbl_UNIT7b_kw.Visible = True

                lbl_compres.Visible = True
                lbl_conden.Visible = True
                lbl_evapora.Visible = True
                pbx_heatpump2.Visible = True
                Pbx_unit2b.Visible = True
                pbx_munit7a_c.Visible = True
                Pbx_unit7b.Visible = True
                Pbx_compressor.Visible = True

                Pbx_condensor.Visible = True
                Pbx_evaporator.Visible = True

                Pbx_unit2b.Image = pbx_min.Image
                Pbx_unit7b.Image = pbx_plus.Image

                ' Cbo_unit3 goes to index 1 and Cbo_unit4 to index 3. Each fires its
                ' SelectedIndexChanged handler when the index changes, before the bar values below
                ' are reset.
                Cbo_unit3.SelectedIndex = 1
                Cbo_unit4.SelectedIndex = 3

                With hsb_kleppen
                    .Value = 0
                    sturing_kleppen()
                End With

                With Hsb_tw_v_rendement
                    .Visible = False
                    .Value = 0
                    tw_v_rend = Hsb_tw_v_rendement.Value
                    Lbl_tw_v_rend.Text = "tw_H2O " & tw_v_rend & "%"
                End With

                With lbl_wtw_waarde
                    .Visible = True

                End With
                With Hsb_wtw_w
                    .Visible = True
                    .Maximum = 100
                    .Value = 50
                    wtw_rendement = Hsb_wtw_w.Value
                    lbl_wtw_waarde.Text = "wtw: " & wtw_rendement & "%"
                End With
                With Hsb_wtw_w_cop
                    .Visible = True
                    lbl_wtw_w_cop.Visible = True
                    lbl_wtw_w_cop.Text = "cop=" & Hsb_wtw_w_cop.Value / 10
                End With
                With Hsb_wtw_w_koelen
                    .Visible = True
                    .Minimum = 50
                    .Maximum = 300
                    .Value = 50
                    obj_wtw_a.waarde = Hsb_wtw_w_koelen.Value / 10
                    lbl_wtw_w_koelen.Visible = True
                    lbl_wtw_w_koelen.Text = "Cool: " & Hsb_wtw_w_koelen.Value / 10
                End With

                ' Same outdoor reset as cases 5 and 6: 140 gives 14.0, and berekening runs after
                ' that temperature is stored.
                hsb_mb_t.Value = 140
                obj_buiten.temp = hsb_mb_t.Value / 10
                obj_buiten.berekening(obj_buiten.luchtdruk, _
                                               obj_buiten.temp, _
                                               obj_buiten.rel_vocht, _
                                               obj_buiten.abs_vocht, _
                                               obj_buiten.ntb, _
                                               obj_buiten.enthalpie)
                ' obj_munit2b takes the 5.0 cooling value before tekst_bunit and the drawing call.
                obj_munit2b.temp = obj_wtw_a.waarde
                tekst_bunit()
                teken_model_warmtepomp_warmtewisselaar_adiab_koeling()


            Case 8  ' Evmelor_dehumidification_before_heat_cold_regain
                ' Case 8 is the only layout that sizes mbuitenunit and fra_unit8 to 80 by 150. The
                ' other cases set only the Height of mbuitenunit back to 208, so its width stays
                ' 80 after this case.
                mbuitenunit.Height = 150
                mbuitenunit.Width = 80
                fra_unit8.Height = 150
                fra_unit8.Width = 80
                fra_unit2a.Visible = True
                fra_unit2b.Visible = True
                fra_unit3.Visible = True
                fra_unit4.Visible = True
                fra_unit5.Visible = True
                ' fra_wtw_1 and fra_wtw_2 are shown only in this layout. Their bars feed
                ' wtw_rendement_1 and wtw_rendement_2 further down, while wtw_rendement itself is
                ' left unchanged.
                fra_wtw_1.Visible = True
                fra_wtw_2.Visible = True
                fra_qm_toev.Visible = True
                fra_room.Visible = True

                munit5.Visible = True
                munit6a.Visible = True

                pbx_heatpump.Visible = True
                Pbx_unit2b.Image = pbx_min.Image
                Pbx_unit2b.Visible = True
                ' pbx_plus, which other cases use only as an image source, is itself made visible
                ' here.
                pbx_plus.Visible = True
                Lbl_UNIT2b_kw.Visible = True
                lbl_e_input2.Visible = True
                Lbl_UNIT_kw.Visible = True
                Lbl_UNIT_t1.Visible = True
                Pbx_compressor.Visible = True
                Pbx_condensor.Visible = True
                Pbx_evaporator.Visible = True
                lbl_compres.Visible = True
                lbl_conden.Visible = True
                lbl_evapora.Visible = True

                lbl_MBUNIT_ekj.Visible = True


                With hsb_kleppen
                    .Value = 0
                    sturing_kleppen()
                End With
                With Hsb_tw_v_rendement
                    .Visible = False
                    .Value = 0
                    tw_v_rend = Hsb_tw_v_rendement.Value
                    Lbl_tw_v_rend.Text = "tw_H2O " & tw_v_rend & "%"
                End With

                With Hsb_wtw_w_cop
                    .Visible = True
                    lbl_wtw_w_cop.Visible = True
                    lbl_wtw_w_cop.Text = "cop=" & Hsb_wtw_w_cop.Value / 10
                End With
                With Hsb_wtw_w_koelen
                    .Visible = True
                    .Minimum = 50
                    .Maximum = 300
                    .Value = 50
                    obj_wtw_a.waarde = Hsb_wtw_w_koelen.Value / 10
                    lbl_wtw_w_koelen.Visible = True
                    lbl_wtw_w_koelen.Text = "Cool: " & Hsb_wtw_w_koelen.Value / 10
                End With
                ' Outdoor reset as in cases 5 to 7: the bar at 140 gives obj_buiten.temp 14.0
                ' before berekening.
                hsb_mb_t.Value = 140
                obj_buiten.temp = hsb_mb_t.Value / 10
                obj_buiten.berekening(obj_buiten.luchtdruk, _
                                           obj_buiten.temp, _
                                           obj_buiten.rel_vocht, _
                                           obj_buiten.abs_vocht, _
                                           obj_buiten.ntb, _
                                           obj_buiten.enthalpie)

                With obj_munit6a
                    ' Indoor conditions are reset: 210 gives temp 21.0, and hsb_unit6_rv at 50
                    ' gives rel_vocht 0.5, since that bar is divided by 100 rather than 10.
                    ' berekening then runs with those values.
                    hsb_unit6_t.Value = 210
                    .temp = hsb_unit6_t.Value / 10
                    hsb_unit6_rv.Value = 50
                    .rel_vocht = hsb_unit6_rv.Value / 100
                    .berekening(.luchtdruk, _
                                .temp, _
                                .rel_vocht, _
                                .abs_vocht, _
                                .ntb, _
                                .enthalpie)

                End With
                ' Index 3 requires at least four items in Cbo_unit5. It is chosen first, so that
                ' the bar has the humidifier's range before its value is set.
                Cbo_unit5.SelectedIndex = 3
                With obj_munit5b
                    ' A bar value of 10 gives obj_munit5b.waarde 1 and the label "1 g/Kg".
                    hsb_unit5_w.Value = 10
                    obj_munit5b.waarde = hsb_unit5_w.Value / 10
                    Lbl_mUNIT_5_WAARDE.Text = obj_munit5b.waarde & " g/Kg"
                End With
                ' The two efficiency bars are not reset. Their current values are copied, so a bar
                ' at 65 gives wtw_rendement_1 65 and the frame text "65% ".
                wtw_rendement_1 = hsb_wtw_1.Value
                fra_wtw_1.Text = hsb_wtw_1.Value & "% "
                wtw_rendement_2 = hsb_wtw_2.Value
                fra_wtw_2.Text = hsb_wtw_2.Value & "% "

                ' obj_munit2b takes the 5.0 cooling value, after the outdoor, indoor and
                ' humidifier values are set and before tekst_bunit.
                obj_munit2b.temp = obj_wtw_a.waarde
                tekst_bunit()

                ' Drawing runs last, once every shared value for this layout has been set.
                teken_model_evmelor_dehumidification_before_heat_cold_regain()

        End Select


    End Sub

End Class
