' On each timer tick, simulates the air states along a ventilation unit with heat recovery and up
' to three conditioning stages, then writes each point's temperature, humidity, moisture, enthalpy
' and pressure to labels. Cbo_wtw_k picks one of nine layouts, and each layout fills the obj_munit
' points in a fixed order: a point is set from earlier points, recalculated through its berekening
' call and, if needed, clamped to saturation. Cbo_unit3, Cbo_unit4 and Cbo_unit5 choose what the
' three stages do; for every layout except 6, 7 and 8 the stages run in series after the main
' Select, on 2b to 3b, 3b to 4b and 4b to 5b. Several points (7b, 6b, 2b) are read before they are
' recomputed in the same tick, so each tick starts from the previous tick's results and the
' figures settle over repeated ticks.
Partial Public Class Form4
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Runs the whole chain once per tick. With nothing selected in Cbo_wtw_k (index -1), none of the
  ''' main cases match, but the stage blocks and label updates after the main Select still run on
  ''' whatever the points already hold.
  ''' </summary>
  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    ' flag_start guards a single call to sturing_kleppen. Because it sits before the Select, the
    ' settings that call makes are in place before the first calculation pass.
    If flag_start = 0 Then
      sturing_kleppen()  'zet alle kleppen en flag's in de juiste standen (voorkieze)
      ' Setting flag_start to 1 keeps later ticks from repeating the setup. Any code that puts it
      ' back to 0 makes the next tick call sturing_kleppen again.
      flag_start = 1
    End If

    ' Indexes 0 to 3 share one exchanger model and differ only in moisture transfer and in the
    ' texts shown. Indexes 4 to 8 each build their own chain of points and show warmtepomp_3 or
    ' evmelor instead.
    Select Case Cbo_wtw_k.SelectedIndex      'Select de werking van het compleet wwt (1)wtw 2)wtw_verwarmd 3)condensor 4)ekb

      Case 0, 1, 2, 3 'WTW
        ' Flow-weighted mix of outdoor air and recirculated air gives the supply inlet 1a. For
        ' example, qm_buit 0.6, qm_rec 0.4 and qm_toev 1 with outdoor 0 °C and 7b 20 °C give 8 °C.
        ' obj_munit7b still holds the previous tick's value here, because it is recomputed further
        ' down. qm_toev must be non-zero, and the result is a true average only when it equals
        ' qm_buit plus qm_rec.
        obj_munit1a.temp = (qm_buit * obj_buiten.temp + qm_rec * obj_munit7b.temp) / qm_toev

        ' Temperatuur
        delta_t = obj_munit6a.temp - obj_munit1a.temp
        ' VB's Or evaluates both sides. When the temperature difference or the efficiency is zero,
        ' both exchanger outlets keep their inlet temperatures, so no heat is moved.
        If delta_t = 0 Or wtw_rendement = 0 Then
          obj_munit2b.temp = obj_munit1a.temp
          obj_munit7a.temp = obj_munit6a.temp
        Else
          ' 2b moves wtw_rendement percent of the way from 1a toward 6a, and 7a moves the same
          ' amount the other way. For example, 1a 0 °C, 6a 20 °C and 75 % give 2b 15 °C and 7a 5
          ' °C. The two shifts are always equal and opposite, whatever the flows are.
          obj_munit2b.temp = (obj_munit6a.temp - obj_munit1a.temp) * (wtw_rendement / 100) + obj_munit1a.temp
          obj_munit7a.temp = obj_munit6a.temp - (obj_munit6a.temp - obj_munit1a.temp) * (wtw_rendement / 100)
        End If

        'bereken dauwpunt voelbaar temp
        With obj_munit6a
          ' abs_vocht and ntb are zeroed before the call and abs_vocht is read from 6a just below,
          ' so the code relies on berekening deriving 6a's moisture from its temperature and
          ' rel_vocht.
          .abs_vocht = 0
          .ntb = 0
          ' Every point in layouts 0 to 3 is calculated at the outdoor pressure. Only a stage set
          ' to option 4 later shifts the pressure of its own point.
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          ' 6a's dew point is kept because it becomes the start temperature of the search on 7b if
          ' the extract outlet turns out saturated.
          obj_munit6a.dauwpunt = dp
        End With

        With obj_munit7b
          ' 7b takes the exchanger's extract outlet temperature but keeps 6a's absolute moisture,
          ' so only its relative humidity changes. rel_vocht is zeroed so the value tested below
          ' comes from berekening.
          .temp = obj_munit7a.temp
          .rel_vocht = 0
          .ntb = 0
          .abs_vocht = obj_munit6a.abs_vocht
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          ' Saturation clamp used throughout this method: a relative humidity above 1 (100 %) is
          ' not allowed. The point is recalculated at the same temperature with rel_vocht fixed at
          ' 1 and abs_vocht zeroed, which lowers its moisture to the saturated amount and drops
          ' the excess.
          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

        With obj_munit1a 'specifieke binnen enthalpie
          ' Moisture of 1a is mixed the same way as its temperature, but it uses 7b's moisture
          ' just recalculated in this tick, whereas 1a.temp used 7b's temperature from before that
          ' update.
          .abs_vocht = (qm_buit * obj_buiten.abs_vocht + qm_rec * obj_munit7b.abs_vocht) / qm_toev
          .rel_vocht = 0
          .ntb = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If

          ' 1a's dew point is stored for the case where the supply outlet 2b condenses; it is then
          ' the start of the search below.
          .dauwpunt = dp
        End With

        ' Only indexes 2 and 3 add v_terug to the supply air's moisture. Indexes 0 and 1 give 2b
        ' exactly the moisture of 1a, so their moisture ratio reads 0.
        If Cbo_wtw_k.SelectedIndex = 2 Or Cbo_wtw_k.SelectedIndex = 3 Then
          obj_munit2b.abs_vocht = obj_munit1a.abs_vocht + v_terug  'alle vocht wordt nu op val1a teruggevoerd
        Else
          obj_munit2b.abs_vocht = obj_munit1a.abs_vocht
        End If

        ' 2b's relative humidity comes from its exchanger temperature and its moisture, and it
        ' decides whether the condensation search below runs.
        With obj_munit2b
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
        End With

        ' Condensation on the supply side: 2b is first put on the saturation line at 1a's dew
        ' point, by way of obj_dauwpunt, and then walked down in 0.1 K steps until the energy
        ' balance matches.
        If obj_munit2b.rel_vocht >= 1 Then

          With obj_dauwpunt
            .temp = obj_munit1a.dauwpunt 'invoeren van de juiste temperatuur
            .abs_vocht = 0
            .ntb = 0
            .rel_vocht = 1
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          'Bereken ontvochtigde lucht
          With obj_munit2b
            .temp = obj_dauwpunt.temp
            .abs_vocht = 0
            .ntb = 0
            .rel_vocht = 1
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          ' over is the enthalpy change across the extract side (7b minus 6a) minus the change
          ' across the supply side (1a minus 2b). Each step lowers 2b by 0.1 K, which lowers 2b's
          ' enthalpy, enlarges 1a minus 2b and so shrinks over. It uses 7b as it stands before
          ' 7b's own condensation check below.
          over = obj_munit7b.enthalpie - obj_munit6a.enthalpie - (obj_munit1a.enthalpie - obj_munit2b.enthalpie)
          ' tel caps the search at 200 steps, that is at most 20 K below the starting dew point.
          ' Do Until tests before each step, so an over already below 0.1 leaves 2b at the dew
          ' point. A negative over also ends the loop.
          tel = 200
          Do Until tel = 0 Or over < 1 / 10
            tel = tel - 1
            With obj_munit2b
              .temp = .temp - 1 / 10
              .abs_vocht = 0
              .ntb = 0
              .rel_vocht = 1
              .luchtdruk = obj_buiten.luchtdruk
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With
            over = obj_munit7b.enthalpie - obj_munit6a.enthalpie - (obj_munit1a.enthalpie - obj_munit2b.enthalpie)
          Loop
        End If

        ' The extract outlet gets the mirrored treatment. When 7b is saturated it starts at 6a's
        ' dew point and is lowered until its enthalpy drop balances the supply side's rise.
        If obj_munit7b.rel_vocht >= 1 Then
          With obj_dauwpunt
            .temp = obj_munit6a.dauwpunt 'invoeren van de juiste temperatuur
            .abs_vocht = 0
            .ntb = 0
            .rel_vocht = 1
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With
          With obj_munit7b
            .temp = obj_dauwpunt.temp
            .abs_vocht = 0
            .ntb = 0
            .rel_vocht = 1
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With
          ' Mirrored balance: the supply rise (2b minus 1a) minus the extract drop (6a minus 7b).
          ' Lowering 7b enlarges the drop and reduces over. It already uses 2b as corrected by the
          ' search above, so the order of the two searches matters.
          over = obj_munit2b.enthalpie - obj_munit1a.enthalpie - (obj_munit6a.enthalpie - obj_munit7b.enthalpie)
          tel = 200
          Do Until tel = 0 Or over < 1 / 10
            tel = tel - 1
            With obj_munit7b
              .temp = .temp - 1 / 10
              .abs_vocht = 0
              .ntb = 0
              .rel_vocht = 1
              .luchtdruk = obj_buiten.luchtdruk
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With
            over = obj_munit2b.enthalpie - obj_munit1a.enthalpie - (obj_munit6a.enthalpie - obj_munit7b.enthalpie)
          Loop
        End If

        ' Only the visible panel and the result texts differ between indexes 0 to 3. All four
        ' reach this point with the same calculated 1a, 2b, 6a and 7b.
        Select Case Cbo_wtw_k.SelectedIndex       'Select de werking van het compleet wwt (1)wtw 2)wtw_verwarmd 3)condensor 4)ekb

          Case 0                          'standaard 2-traps wwt
            kruisstroomwisselaar.Visible = False
            warmtewiel.Visible = False
            kantherm.Visible = False
            warmtepomp_3.Visible = False
            evmelor.Visible = False

            ' Index 0 shows twincoil. The warmtepomp control is not touched in indexes 0 to 3, so
            ' it keeps whatever visibility an earlier layout gave it.
            twincoil.Visible = True

            ' Each ratio divides the change across the supply side by the difference 6a minus 1a
            ' and rounds to 2 decimals. With 1a 0 °C, 2b 15 °C and 6a 20 °C the temperature ratio
            ' reads 0.75. When 6a equals 1a, the denominator of that ratio is zero.
            temperatuurrendement.Text = "Temperatuur rendement :" & Math.Round((obj_munit2b.temp - obj_munit1a.temp) / (obj_munit6a.temp - obj_munit1a.temp), 2)
            Vochtrendement.Text = "Vocht rendement             :" & Math.Round((obj_munit2b.abs_vocht - obj_munit1a.abs_vocht) / (obj_munit6a.abs_vocht - obj_munit1a.abs_vocht), 2)
            Enthalpierendement.Text = "Enthalpie rendement       :" & Math.Round((obj_munit2b.enthalpie - obj_munit1a.enthalpie) / (obj_munit6a.enthalpie - obj_munit1a.enthalpie), 2)
            ' Sensible gain is qm_toev_m3 × 1.2 × 1 × (2b minus 1a), rounded to one decimal and
            ' labelled kW. For example, qm_toev_m3 0.5 and a 15 K rise give 9 kW.
            warmtewinst_voelbaar.Text = "Warmtewinst Voelbaar    :" & Math.Round(qm_toev_m3 * 1.2 * 1 * (obj_munit2b.temp - obj_munit1a.temp), 1) & " kW"
            ' Index 0 clears the total and latent texts, because without moisture transfer only
            ' the sensible figure is reported.
            warmtewinst_totaal.Text = ""
            warmtewinst_latent.Text = ""

          Case 1                          'kruisstroomwisselaar
            twincoil.Visible = False
            warmtewiel.Visible = False
            kantherm.Visible = False
            warmtepomp_3.Visible = False
            evmelor.Visible = False

            kruisstroomwisselaar.Visible = True

            ' Index 1 reports the same three ratios and sensible gain as index 0, with the
            ' kruisstroomwisselaar panel visible instead.
            temperatuurrendement.Text = "Temperatuur rendement :" & Math.Round((obj_munit2b.temp - obj_munit1a.temp) / (obj_munit6a.temp - obj_munit1a.temp), 2)
            Vochtrendement.Text = "Vocht rendement             :" & Math.Round((obj_munit2b.abs_vocht - obj_munit1a.abs_vocht) / (obj_munit6a.abs_vocht - obj_munit1a.abs_vocht), 2)
            Enthalpierendement.Text = "Enthalpie rendement       :" & Math.Round((obj_munit2b.enthalpie - obj_munit1a.enthalpie) / (obj_munit6a.enthalpie - obj_munit1a.enthalpie), 2)
            warmtewinst_voelbaar.Text = "Warmtewinst Voelbaar    :" & Math.Round(qm_toev_m3 * 1.2 * 1 * (obj_munit2b.temp - obj_munit1a.temp), 1) & " kW"
            warmtewinst_totaal.Text = ""
            warmtewinst_latent.Text = ""

          Case 2                          ' warmtewiel
            twincoil.Visible = False
            kruisstroomwisselaar.Visible = False
            kantherm.Visible = False
            warmtepomp_3.Visible = False
            evmelor.Visible = False

            warmtewiel.Visible = True

            temperatuurrendement.Text = "Temperatuur rendement :" & Math.Round((obj_munit2b.temp - obj_munit1a.temp) / (obj_munit6a.temp - obj_munit1a.temp), 2)
            Vochtrendement.Text = "Vocht rendement             :" & Math.Round((obj_munit2b.abs_vocht - obj_munit1a.abs_vocht) / (obj_munit6a.abs_vocht - obj_munit1a.abs_vocht), 2)
            Enthalpierendement.Text = "Enthalpie rendement       :" & Math.Round((obj_munit2b.enthalpie - obj_munit1a.enthalpie) / (obj_munit6a.enthalpie - obj_munit1a.enthalpie), 2)
            warmtewinst_voelbaar.Text = "Warmtewinst Voelbaar    :" & Math.Round(qm_toev_m3 * 1.2 * 1 * (obj_munit2b.temp - obj_munit1a.temp), 1) & " kW"
            ' Total gain applies the same factors to the enthalpy rise across the supply side. For
            ' example, qm_toev_m3 0.5 and a 20 kJ rise give 12 kW.
            warmtewinst_totaal.Text = "Warmtewinst Totaal        :" & Math.Round(qm_toev_m3 * 1.2 * 1 * (obj_munit2b.enthalpie - obj_munit1a.enthalpie), 1) & " kW"
            ' Latent gain is total minus sensible, computed from the unrounded parts. With the
            ' numbers above it is 12 minus 9, which is 3. This text carries no unit suffix.
            warmtewinst_latent.Text = "Warmtewinst Latent        :" & Math.Round(qm_toev_m3 * 1.2 * 1 * (obj_munit2b.enthalpie - obj_munit1a.enthalpie) - qm_toev_m3 * 1.2 * 1 * (obj_munit2b.temp - obj_munit1a.temp), 1)

          Case 3                                                    ' kanaaltherm
            twincoil.Visible = False
            kruisstroomwisselaar.Visible = False
            warmtewiel.Visible = False
            warmtepomp_3.Visible = False
            evmelor.Visible = False

            kantherm.Visible = True

            ' Index 3 shows the same four figures as index 2 under the kantherm panel. Both add
            ' v_terug, so their moisture and latent figures can be non-zero.
            temperatuurrendement.Text = "Temperatuur rendement :" & Math.Round((obj_munit2b.temp - obj_munit1a.temp) / (obj_munit6a.temp - obj_munit1a.temp), 2)
            Vochtrendement.Text = "Vocht rendement             :" & Math.Round((obj_munit2b.abs_vocht - obj_munit1a.abs_vocht) / (obj_munit6a.abs_vocht - obj_munit1a.abs_vocht), 2)
            Enthalpierendement.Text = "Enthalpie rendement       :" & Math.Round((obj_munit2b.enthalpie - obj_munit1a.enthalpie) / (obj_munit6a.enthalpie - obj_munit1a.enthalpie), 2)
            warmtewinst_voelbaar.Text = "Warmtewinst Voelbaar    :" & Math.Round(qm_toev_m3 * 1.2 * 1 * (obj_munit2b.temp - obj_munit1a.temp), 1) & " kW"
            warmtewinst_totaal.Text = "Warmtewinst Totaal        :" & Math.Round(qm_toev_m3 * 1.2 * 1 * (obj_munit2b.enthalpie - obj_munit1a.enthalpie), 1) & " kW"
            warmtewinst_latent.Text = "Warmtewinst Latent        :" & Math.Round(qm_toev_m3 * 1.2 * 1 * (obj_munit2b.enthalpie - obj_munit1a.enthalpie) - qm_toev_m3 * 1.2 * 1 * (obj_munit2b.temp - obj_munit1a.temp), 1)
        End Select

      ' Layout 4 has a heat pump with no plate exchanger. The evaporator takes the extract air to
      ' the temperature obj_wtw_a.waarde, and the condenser's heat raises the mixed supply air
      ' from 1a to 2b.
      Case 4              ' warmtepomp luchtcondensor

        twincoil.Visible = False
        kruisstroomwisselaar.Visible = False
        warmtewiel.Visible = False
        warmtepomp.Visible = False
        kantherm.Visible = False
        evmelor.Visible = False
        warmtepomp_3.Visible = True

        ' The exchanger ratio texts are cleared because no exchanger efficiency applies in the
        ' heat pump layouts.
        temperatuurrendement.Text = ""
        Vochtrendement.Text = ""
        Enthalpierendement.Text = ""
        warmtewinst_voelbaar.Text = ""
        warmtewinst_latent.Text = ""
        warmtewinst_totaal.Text = ""

        ' Same flow-weighted mix as layouts 0 to 3, again on the previous tick's 7b temperature.
        obj_munit1a.temp = (qm_buit * obj_buiten.temp + qm_rec * obj_munit7b.temp) / qm_toev

        delta_t = obj_munit6a.temp - obj_munit1a.temp

        With obj_wtw_a       'dit is de warmtepomp
          .abs_vocht = obj_munit6a.abs_vocht
          ' The evaporator outlet state is 6a's moisture at temperature waarde. If waarde lies
          ' below 6a's dew point, the clamp below lowers the moisture to saturation, which is how
          ' condensed moisture leaves the air.
          .temp = obj_wtw_a.waarde                                                                         'send aanvoerlucht tempratuur
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

        ' The heat pump counts as running only while 6a is warmer than the previous tick's 7b.
        ' Evaporator duty is qm_toev × (outlet enthalpy minus 6a enthalpy), which is negative when
        ' the air is cooled. The condenser gets |duty/cop + duty| and the electric input
        ' |duty/cop|. For example, a duty of −30 with cop 3 gives e_kw 10 and a condenser figure
        ' of 40.
        If obj_munit6a.temp > obj_munit7b.temp Then
          obj_wtw_a.kw = qm_toev * (obj_wtw_a.enthalpie - obj_munit6a.enthalpie)
          obj_wtw_b.kw = Math.Abs(obj_wtw_a.kw / obj_wtw_b.cop + obj_wtw_a.kw)
          obj_wtw_b.e_kw = Math.Abs(obj_wtw_a.kw / obj_wtw_b.cop)

          lbl_e_input.Text = "E_Input : " & Math.Round(obj_wtw_b.e_kw, 1) & " Kw"
          ' These two labels get the unrounded values turned into text, unlike the E_Input label,
          ' which is rounded to one decimal.
          lbl_evaporator.Text = obj_wtw_a.kw
          lbl_condensor.Text = obj_wtw_b.kw
        Else
          ' Heat pump off: all three duties are zero, so 2b below ends up equal to 1a.
          obj_wtw_a.kw = 0
          obj_wtw_b.kw = 0
          obj_wtw_b.e_kw = 0
          lbl_e_input.Text = "E_Input : " & Math.Round(obj_wtw_b.e_kw, 1) & " Kw"
          lbl_evaporator.Text = obj_wtw_a.kw
          lbl_condensor.Text = obj_wtw_b.kw
        End If

        With obj_munit7b
          .abs_vocht = obj_munit6a.abs_vocht
          ' The test reads 7b's temperature before it is overwritten below, so it matches the test
          ' above. While running, 7b leaves at the evaporator temperature; otherwise 7b equals 6a.
          If obj_munit6a.temp > obj_munit7b.temp Then
            .temp = obj_wtw_a.temp
          Else
            .temp = obj_munit6a.temp
          End If
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

        With obj_munit1a
          ' Supply moisture is mixed from the freshly set 7b, while 1a.temp was mixed earlier from
          ' 7b's previous temperature.
          .abs_vocht = (qm_buit * obj_buiten.abs_vocht + qm_rec * obj_munit7b.abs_vocht) / qm_toev
          .rel_vocht = 0
          .ntb = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

        With obj_munit2b
          ' Condenser heat is added as kw / qm_toev to 1a's temperature. For example, 40 kW at
          ' qm_toev 2 gives a rise of 20 K. The moisture is taken unchanged from 1a, so only
          ' relative humidity falls.
          .temp = obj_munit1a.temp + obj_wtw_b.kw / qm_toev

          .abs_vocht = obj_munit1a.abs_vocht

          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

      ' Layout 5 chains a plate exchanger and a heat pump. 1a and 6b pass the exchanger into 2a
      ' and 7a; the evaporator then cools 7a to waarde, and the condenser's heat is added to 2a to
      ' give 2b.
      Case 5                                  'berekening op basis van menukeuze

        twincoil.Visible = False
        kruisstroomwisselaar.Visible = False
        warmtewiel.Visible = False
        warmtepomp.Visible = False
        kantherm.Visible = False
        evmelor.Visible = False
        warmtepomp_3.Visible = True

        temperatuurrendement.Text = ""
        Vochtrendement.Text = ""
        Enthalpierendement.Text = ""
        warmtewinst_voelbaar.Text = ""
        warmtewinst_latent.Text = ""
        warmtewinst_totaal.Text = ""

        obj_munit1a.temp = (qm_buit * obj_buiten.temp + qm_rec * obj_munit7b.temp) / qm_toev

        delta_t = obj_munit6a.temp - obj_munit1a.temp

        ' 1b and 6b start as temperature copies of 1a and 6a, so in this layout 6b is the
        ' exchanger's extract inlet.
        obj_munit1b.temp = obj_munit1a.temp

        obj_munit6b.temp = obj_munit6a.temp

        'bereken dauwpunt voelbaar temp
        With obj_munit1a
          ' Assigning abs_vocht to itself keeps 1a's moisture from the previous tick, because its
          ' new mix is only done near the end of this case. So this state and its dew point rest
          ' on that older moisture.
          .abs_vocht = obj_munit1a.abs_vocht
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If

          obj_munit1a.dauwpunt = dp

        End With

        ' 1b gets 1a's moisture at 1a's temperature, giving a second, identical state for its own
        ' label set.
        With obj_munit1b
          .abs_vocht = obj_munit1a.abs_vocht
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
        End With

        'bereken dauwpunt afvoerlucht
        With obj_munit6b
          .abs_vocht = obj_munit6a.abs_vocht
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          ' 6b carries 6a's moisture at 6a's temperature. Its dew point, stored below, starts the
          ' search on 7a if the extract side condenses.
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If

          obj_munit6b.dauwpunt = dp

        End With

        'bereken temp obj_munit2a die onttrokken wordt door ekb in de luchttoevoer.
        If delta_t = 0 Or wtw_rendement = 0 Then
          ' No exchange: 2a is recalculated from 1a's moisture. 7a only gets 6b's temperature
          ' here; its moisture is filled in by the recalculation after this If.
          obj_munit2a.temp = obj_munit1a.temp
          obj_munit7a.temp = obj_munit6b.temp
          With obj_munit2a
            .abs_vocht = obj_munit1a.abs_vocht
            .ntb = 0
            .rel_vocht = 0
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With
        Else
          ' Same efficiency formula as layouts 0 to 3, with 6b in place of 6a as the warm inlet.
          obj_munit2a.temp = (obj_munit6b.temp - obj_munit1a.temp) * (wtw_rendement / 100) + obj_munit1a.temp
          obj_munit7a.temp = obj_munit6b.temp - (obj_munit6b.temp - obj_munit1a.temp) * (wtw_rendement / 100)


          With obj_munit7a
            .abs_vocht = obj_munit6b.abs_vocht
            .ntb = 0
            .rel_vocht = 0
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With


          'bereken temp obj_munit2a die onttrokken wordt door ekb in de luchtaanvoer.
          With obj_munit2a
            .abs_vocht = obj_munit1a.abs_vocht
            .ntb = 0
            .rel_vocht = 0
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

            ' If the exchanger outlet is saturated, 2a restarts on the saturation line at 1a's dew
            ' point before the balance search.
            If obj_munit2a.rel_vocht >= 1 Then

              With obj_dauwpunt
                .temp = obj_munit1a.dauwpunt 'invoeren van de juiste temperatuur
                .abs_vocht = 0
                .ntb = 0
                .rel_vocht = 1
                .luchtdruk = obj_buiten.luchtdruk
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End With

              With obj_munit2a
                .temp = obj_dauwpunt.temp 'dauwpunt invoeren om terug te berekenen welk onttrokken vocht de Ekb veriverd.
                .abs_vocht = 0
                .ntb = 0
                .rel_vocht = 1
                .luchtdruk = obj_buiten.luchtdruk
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End With

            End If

            ' This loop sits outside the saturation test above, so whether it runs depends only on
            ' over. Each step recalculates 2a at rel_vocht 1, 0.1 K lower, with at most 200 steps.
            over = obj_munit7a.enthalpie - obj_munit6b.enthalpie - (obj_munit1a.enthalpie - obj_munit2a.enthalpie)
            tel = 200
            Do Until tel = 0 Or over < 1 / 10
              tel = tel - 1
              With obj_munit2a
                .temp = .temp - 1 / 10
                .abs_vocht = 0
                .ntb = 0
                .rel_vocht = 1
                .luchtdruk = obj_buiten.luchtdruk
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End With
              over = obj_munit7a.enthalpie - obj_munit6b.enthalpie - (obj_munit1a.enthalpie - obj_munit2a.enthalpie)
            Loop
          End With

          ' Extract side search: a saturated 7a restarts at 6b's dew point and is lowered in 0.1 K
          ' steps until the supply rise minus the extract drop is below 0.1.
          If obj_munit7a.rel_vocht >= 1 Then
            'bereken dauwpunt van de afvoerlucht.

            With obj_dauwpunt
              .temp = obj_munit6b.dauwpunt 'invoeren van de juiste temperatuur
              .abs_vocht = 0
              .ntb = 0
              .rel_vocht = 1
              .luchtdruk = obj_buiten.luchtdruk
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            With obj_munit7a
              .temp = obj_dauwpunt.temp
              .abs_vocht = 0
              .ntb = 0
              .rel_vocht = 1
              .luchtdruk = obj_buiten.luchtdruk
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            over = obj_munit2a.enthalpie - obj_munit1a.enthalpie - (obj_munit6b.enthalpie - obj_munit7a.enthalpie)
            tel = 200
            Do Until tel = 0 Or over < 1 / 10
              tel = tel - 1
              With obj_munit7a
                .temp = .temp - 1 / 10
                .abs_vocht = 0
                .ntb = 0
                .rel_vocht = 1
                .luchtdruk = obj_buiten.luchtdruk
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End With
              over = obj_munit2a.enthalpie - obj_munit1a.enthalpie - (obj_munit6b.enthalpie - obj_munit7a.enthalpie)
            Loop
          End If
        End If

        ' Final 7a state for every path: 6b's moisture at the temperature reached above, clamped
        ' to saturation. This also supplies 7a's moisture in the no-exchange branch, which set
        ' only its temperature.
        With obj_munit7a
          .abs_vocht = obj_munit6b.abs_vocht
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With


        With obj_wtw_a
          ' The evaporator outlet gets 7a's moisture at temperature waarde; the clamp removes
          ' moisture when waarde is below 7a's dew point.
          .abs_vocht = obj_munit7a.abs_vocht
          .temp = obj_wtw_a.waarde                                                                         'send aanvoerlucht tempratuur
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

        ' The previous tick's 7b is capped at waarde before the comparison below, so the running
        ' test compares 7a with at most the setpoint.
        If obj_munit7b.temp > obj_wtw_a.waarde Then
          obj_munit7b.temp = obj_wtw_a.waarde
        End If

        ' Runs while 7a is warmer than the capped 7b. Duty is the enthalpy change from 7a to the
        ' setpoint times qm_toev, and the condenser and electric figures are derived as in layout
        ' 4. In this layout lbl_UNIT7b_kw shows the evaporator figure and Lbl_UNIT2b_kw the
        ' condenser figure.
        If obj_munit7a.temp > obj_munit7b.temp Then
          obj_wtw_a.kw = qm_toev * (obj_wtw_a.enthalpie - obj_munit7a.enthalpie)   ' T7 temperatuur van de ontwormde afvoerlucht
          obj_wtw_b.kw = Math.Abs(obj_wtw_a.kw / obj_wtw_b.cop + obj_wtw_a.kw)
          obj_wtw_b.e_kw = Math.Abs(obj_wtw_a.kw / obj_wtw_b.cop)

          lbl_e_input.Text = "E_Input : " & Math.Round(obj_wtw_b.e_kw, 1) & " Kw"
          lbl_UNIT7b_kw.Text = Math.Round(obj_wtw_a.kw, 1) & "kW"
          Lbl_UNIT2b_kw.Text = Math.Round(obj_wtw_b.kw, 1) & "kW"
        Else
          obj_wtw_a.kw = 0
          obj_wtw_b.kw = 0
          obj_wtw_b.e_kw = 0
          lbl_e_input.Text = "E_Input : " & Math.Round(obj_wtw_b.e_kw, 1) & " Kw"
          lbl_UNIT7b_kw.Text = Math.Round(obj_wtw_a.kw, 1) & "kW"
          Lbl_UNIT2b_kw.Text = Math.Round(obj_wtw_b.kw, 1) & "kW"
        End If

        'bereken obj_munit7b temp van de teruggewonnen schone lucht  (ontwormde afvoerlucht)
        With obj_munit7b
          .abs_vocht = obj_munit7a.abs_vocht
          ' 7b again leaves at the evaporator temperature while running and equals 7a otherwise.
          ' The test reads 7b's temperature before it is reassigned.
          If obj_munit7a.temp > obj_munit7b.temp Then
            .temp = obj_wtw_a.temp
          Else
            .temp = obj_munit7a.temp
          End If
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

        With obj_munit1a
          ' The supply moisture mix now uses this tick's 7b. 1a's temperature was fixed from the
          ' previous 7b at the top of this case.
          .abs_vocht = (qm_buit * obj_buiten.abs_vocht + qm_rec * obj_munit7b.abs_vocht) / qm_toev
          .rel_vocht = 0
          .ntb = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

        With obj_munit2b
          ' Condenser heat raises 2a by kw / qm_toev into 2b, with 2a's moisture; for example, 2a
          ' 14 °C, 30 kW and qm_toev 2 give 29 °C.
          .temp = obj_munit2a.temp + obj_wtw_b.kw / qm_toev
          .abs_vocht = obj_munit2a.abs_vocht

          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If

        End With


      ' Layout 6 puts the heat pump's evaporator on the supply side. The exchanger gives 2a, the
      ' evaporator brings it down to 2b, stage 3 conditions 2b into 3b, 3b becomes 6b, and the
      ' condenser heat goes to the extract air 7a to give 7b.
      Case 6      'berekening op basis van menukeuze

        twincoil.Visible = False
        kruisstroomwisselaar.Visible = False
        warmtewiel.Visible = False
        warmtepomp.Visible = False
        kantherm.Visible = False
        evmelor.Visible = False
        warmtepomp_3.Visible = True

        temperatuurrendement.Text = ""
        Vochtrendement.Text = ""
        Enthalpierendement.Text = ""
        warmtewinst_voelbaar.Text = ""
        warmtewinst_latent.Text = ""
        warmtewinst_totaal.Text = ""

        ' Unlike layout 5, 1a's temperature and moisture are both mixed at the start, using the
        ' previous tick's 7b.
        obj_munit1a.temp = (qm_buit * obj_buiten.temp + qm_rec * obj_munit7b.temp) / qm_toev

        'bereken dauwpunt1
        With obj_munit1a
          .abs_vocht = (qm_buit * obj_buiten.abs_vocht + qm_rec * obj_munit7b.abs_vocht) / qm_toev
          .rel_vocht = 0
          .ntb = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If

          ' 1a's dew point starts the search on 2a if the exchanger outlet condenses.
          obj_munit1a.dauwpunt = dp
        End With

        ' 6b is rewritten near the end of this case from 3b, so the exchanger's warm inlet here is
        ' the conditioned supply air of the previous tick.
        delta_t = obj_munit6b.temp - obj_munit1a.temp

        ' No exchange when there is no temperature difference or efficiency is zero; only 2a is
        ' recalculated, and 7a's moisture is filled in after stage 3.
        If delta_t = 0 Or wtw_rendement = 0 Then
          obj_munit2a.temp = obj_munit1a.temp
          obj_munit7a.temp = obj_munit6b.temp
          With obj_munit2a
            .abs_vocht = obj_munit1a.abs_vocht
            .ntb = 0
            .rel_vocht = 0
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

        Else

          'bereken temp obj_munit2a die onttrokken wordt door ekb in de luchtaanvoer.
          obj_munit2a.temp = (obj_munit6b.temp - obj_munit1a.temp) * (wtw_rendement / 100) + obj_munit1a.temp
          ' 7a drops by the same amount that 2a rises, for example 25 °C inlet, 5 °C supply and 60
          ' % give 2a 17 °C and 7a 13 °C.
          obj_munit7a.temp = obj_munit6b.temp - (obj_munit6b.temp - obj_munit1a.temp) * (wtw_rendement / 100)

          With obj_munit7a
            .abs_vocht = obj_munit6b.abs_vocht
            .ntb = 0
            .rel_vocht = 0
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          With obj_munit2a
            .abs_vocht = obj_munit1a.abs_vocht
            .ntb = 0
            .rel_vocht = 0
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          ' A saturated exchanger outlet is restarted at 1a's dew point.
          If obj_munit2a.rel_vocht >= 1 Then

            With obj_dauwpunt
              .temp = obj_munit1a.dauwpunt 'invoeren van de juiste temperatuur
              .abs_vocht = 0
              .ntb = 0
              .rel_vocht = 1
              .luchtdruk = obj_buiten.luchtdruk
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            With obj_munit2a
              .temp = obj_dauwpunt.temp 'dauwpunt invoeren om terug te berekenen welk onttrokken vocht de Ekb veriverd.
              .abs_vocht = 0
              .ntb = 0
              .rel_vocht = 1
              .luchtdruk = obj_buiten.luchtdruk
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

          End If

          ' As in layout 5, this search loop is outside the saturation test and steps 2a down at
          ' rel_vocht 1 until the enthalpy balance is within 0.1.
          over = obj_munit7a.enthalpie - obj_munit6b.enthalpie - (obj_munit1a.enthalpie - obj_munit2a.enthalpie)
          tel = 200
          Do Until tel = 0 Or over < 1 / 10
            tel = tel - 1
            With obj_munit2a
              'dmv een stapmethode de vervolgtemperatuur 2a stap voor stap verlagen.
              .temp = .temp - 1 / 10
              .abs_vocht = 0
              .ntb = 0
              .rel_vocht = 1
              .luchtdruk = obj_buiten.luchtdruk
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            over = obj_munit7a.enthalpie - obj_munit6b.enthalpie - (obj_munit1a.enthalpie - obj_munit2a.enthalpie)
          Loop

        End If


        With obj_munit2b
          .abs_vocht = obj_munit2a.abs_vocht

          ' The test reads 2b's temperature from the previous tick. If that had reached waarde, 2b
          ' is set to waarde; otherwise it follows 2a. For example, with waarde 18, a previous 19
          ' gives 18, while a previous 16 gives 2a's temperature.
          If obj_munit2b.temp >= obj_wtw_a.waarde Then
            .temp = obj_wtw_a.waarde
          Else
            .temp = obj_munit2a.temp
          End If
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          ' The clamp here triggers at exactly 1 as well (>=), unlike the > 1 test used on most
          ' points.
          If .rel_vocht >= 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

        ' Stage 3 turns 2b into 3b in this layout. The same options run again after the main
        ' Select for layouts other than 6, 7 and 8.
        Select Case Cbo_unit3.SelectedIndex

          ' Options 0 and 1 add waarde to the temperature at constant moisture. For example, 2b at
          ' 15 °C and waarde 5 give 20 °C; a negative waarde cools, and the clamp then handles
          ' saturation.
          Case 0, 1            'verwarm obj_munit3b

            With obj_munit3b
              .abs_vocht = obj_munit2b.abs_vocht
              'versterk verwarmig met eke schakelt + of - .waarde 
              .temp = obj_munit2b.temp + obj_munit3b.waarde
              .luchtdruk = obj_munit2b.luchtdruk
              .ntb = 0
              .rel_vocht = 0

              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

              If .rel_vocht > 1 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

          ' Option 2 adds waarde in g/kg to the moisture at constant temperature. Any amount
          ' beyond saturation is removed by the clamp below.
          Case 2   'bevochtigen

            With obj_munit3b
              .temp = obj_munit2b.temp
              .abs_vocht = obj_munit2b.abs_vocht + obj_munit3b.waarde
              .luchtdruk = obj_munit2b.luchtdruk
              .ntb = 0
              .rel_vocht = 0

              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            If obj_munit3b.rel_vocht > 1 Then
              obj_munit3b.abs_vocht = 0
              obj_munit3b.rel_vocht = 1
              obj_munit3b.ntb = 0
              obj_munit3b.berekening(obj_munit3b.luchtdruk, obj_munit3b.temp, obj_munit3b.rel_vocht, obj_munit3b.abs_vocht, obj_munit3b.ntb, obj_munit3b.enthalpie)
            End If

          ' Option 3 adds waarde moisture while holding 2b's enthalpy, so the temperature drops.
          ' 2b's dew point is kept first as the lowest temperature 3b may reach.
          Case 3      'regel aan obj_munit3b.waarde eindpunt

            With obj_munit2b
              .rel_vocht = 0
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

              .dauwpunt = dp
            End With

            dauwpunt_aanvoerlucht = dp

            With obj_munit3b
              .temp = obj_munit2b.temp
              .abs_vocht = obj_munit2b.abs_vocht + obj_munit3b.waarde
              .luchtdruk = obj_munit2b.luchtdruk
              .ntb = 0
              .rel_vocht = 0

              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            ' The enthalpy adjustment is skipped when 3b is at 0 °C or below, leaving 3b at 2b's
            ' temperature with the added moisture.
            If obj_munit3b.temp > 0 Then
              ' Only a positive waarde on unsaturated 2b air moves the temperature. Otherwise 3b
              ' keeps 2b's temperature, and its enthalpy stays as calculated just above.
              If obj_munit3b.waarde > 0 And obj_munit2b.rel_vocht < 1 Then
                ' Solves h = 1.006·t + x·(2500.6 + 1.864·t) for t, with x = abs_vocht/1000 and h =
                ' 2b's enthalpy. For example, h 40 and 8 g/kg give t = (40 − 20.0048) / (1.006 +
                ' 0.014912) ≈ 19.6 °C.
                unit_3_nieuw_temp = (obj_munit2b.enthalpie - obj_munit3b.abs_vocht / 1000 * 2500.6) / (1.006 + obj_munit3b.abs_vocht / 1000 * 1.864)

                ' The new temperature is floored at 0 °C before 3b is recalculated.
                If unit_3_nieuw_temp > 0 Then
                  obj_munit3b.temp = unit_3_nieuw_temp
                Else
                  obj_munit3b.temp = 0
                End If
                With obj_munit3b
                  .ntb = 0
                  .rel_vocht = 0
                  .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
                End With
              Else
                obj_munit3b.temp = obj_munit2b.temp
              End If
            End If

            If obj_munit3b.rel_vocht > 1 Then
              obj_munit3b.abs_vocht = 0
              obj_munit3b.rel_vocht = 1
              obj_munit3b.ntb = 0
              obj_munit3b.berekening(obj_munit3b.luchtdruk, obj_munit3b.temp, obj_munit3b.rel_vocht, obj_munit3b.abs_vocht, obj_munit3b.ntb, obj_munit3b.enthalpie)
            End If

            ' Lower bound: if 3b ends below 2b's dew point, it is set saturated at that dew point.
            If obj_munit3b.temp < dauwpunt_aanvoerlucht Then

              obj_munit3b.temp = dauwpunt_aanvoerlucht
              obj_munit3b.abs_vocht = 0
              obj_munit3b.rel_vocht = 1
              obj_munit3b.ntb = 0
              obj_munit3b.berekening(obj_munit3b.luchtdruk, obj_munit3b.temp, obj_munit3b.rel_vocht, obj_munit3b.abs_vocht, obj_munit3b.ntb, obj_munit3b.enthalpie)

            End If

          ' Option 4 copies 2b's state, then shifts the pressure by waarde and recalculates. So
          ' waarde here is a pressure offset in the same unit as luchtdruk, and rel_vocht is
          ' zeroed so it comes back from the call.
          Case 4               'de kachel


            With obj_munit3b
              .temp = obj_munit2b.temp
              .rel_vocht = obj_munit2b.rel_vocht
              .abs_vocht = obj_munit2b.abs_vocht
              .enthalpie = obj_munit2b.enthalpie
              .luchtdruk = obj_munit2b.luchtdruk + obj_munit3b.waarde
              .ntb = 0
              .rel_vocht = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

              If .rel_vocht > 1 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

          Case 5

            ' Option 5 is a heat pump on stage 3. 3a is the evaporator outlet at whatever
            ' temperature 3a already holds, with 2b's moisture and pressure. Its clamp triggers
            ' above 0.99 rather than above 1.
            With obj_munit3a
              .abs_vocht = obj_munit2b.abs_vocht
              .luchtdruk = obj_munit2b.luchtdruk
              .ntb = 0
              .rel_vocht = 0


              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

              If .rel_vocht > 0.99 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

            ' Runs only while 2b is warmer than 3a. Evaporator duty, electric input and condenser
            ' figure follow the same scheme as the main heat pump, using 3b.cop.
            If obj_munit2b.temp > obj_munit3a.temp Then
              obj_munit3a.kw = qm_toev * (obj_munit3a.enthalpie - obj_munit2b.enthalpie)
              obj_munit3b.e_kw = Math.Abs(obj_munit3a.kw / obj_munit3b.cop)
              obj_munit3b.kw = Math.Abs(obj_munit3a.kw / obj_munit3b.cop + obj_munit3a.kw)

            Else
              obj_munit3a.kw = 0
              obj_munit3b.e_kw = 0
              obj_munit3b.kw = 0
            End If

            lbl_unit3_verdamper.Text = Math.Round(obj_munit3a.kw, 1) & " Kw"
            lbl_unit3_condensor.Text = Math.Round(obj_munit3b.kw, 1) & " Kw"

            lbl_unit3_e_input.Text = "< E_Input : " & Math.Round(obj_munit3b.e_kw, 1) & " Kw"


            With obj_munit3b
              If obj_munit2b.temp > obj_munit3a.temp Then
                ' 3b starts from 2b's temperature plus condenser heat / qm_toev, but takes 3a's
                ' moisture, so moisture removed in the evaporator stays removed.
                .temp = obj_munit2b.temp + obj_munit3b.kw / qm_toev   'uitkomst temp na verwarming.
              Else
                .temp = obj_munit2b.temp
              End If
              .abs_vocht = obj_munit3a.abs_vocht
              .luchtdruk = obj_munit3a.luchtdruk
              .ntb = 0
              .rel_vocht = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            With obj_munit3b
              ' Second clamp on 3b with the 0.99 threshold, run after the state has been
              ' recalculated.
              If .rel_vocht > 0.99 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

          Case 6   'obj_munit3a gelijk obj_munit3b

            ' Option 6 copies 2b's five values into 3b without calling berekening, so 3b is only
            ' as current as 2b.
            With obj_munit3b
              .temp = obj_munit2b.temp
              .rel_vocht = obj_munit2b.rel_vocht
              .abs_vocht = obj_munit2b.abs_vocht
              .enthalpie = obj_munit2b.enthalpie
              .luchtdruk = obj_munit2b.luchtdruk
            End With
        End Select

        'verwarm lucht 6b

        With obj_munit6b
          ' 6b takes 3b's state and pressure. This closes the loop of this layout: the conditioned
          ' supply becomes next tick's exchanger warm inlet.
          .temp = obj_munit3b.temp
          .rel_vocht = 0
          .abs_vocht = obj_munit3b.abs_vocht
          .ntb = 0
          .luchtdruk = obj_munit3b.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

        ' 7a keeps the temperature set by the exchanger step but now takes the new 6b moisture and
        ' 3b's pressure.
        With obj_munit7a
          .rel_vocht = 0
          .abs_vocht = obj_munit6b.abs_vocht
          .ntb = 0
          .luchtdruk = obj_munit3b.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

        ' The heat pump runs while the exchanger outlet 2a is warmer than 2b, that is when 2b was
        ' held at waarde. Evaporator duty is qm_toev × (2b minus 2a enthalpy). Here Lbl_UNIT2b_kw
        ' shows the evaporator figure and lbl_UNIT7b_kw the condenser figure, the reverse of
        ' layout 5.
        If obj_munit2a.temp > obj_munit2b.temp Then
          obj_wtw_a.kw = qm_toev * (obj_munit2b.enthalpie - obj_munit2a.enthalpie)
          obj_wtw_b.kw = Math.Abs(obj_wtw_a.kw / obj_wtw_b.cop + obj_wtw_a.kw)
          obj_wtw_b.e_kw = Math.Abs(obj_wtw_a.kw / obj_wtw_b.cop)

          lbl_e_input2.Text = "E_Input : " & Math.Round(obj_wtw_b.e_kw, 1) & " Kw"

          Lbl_UNIT2b_kw.Text = Math.Round(obj_wtw_a.kw, 1) & " kW"
          lbl_UNIT7b_kw.Text = Math.Round(obj_wtw_b.kw, 1) & " kW"

        Else
          obj_wtw_a.kw = 0
          obj_wtw_b.kw = 0
          obj_wtw_b.e_kw = 0
          lbl_e_input2.Text = "E_Input : " & Math.Round(obj_wtw_b.e_kw, 1) & " Kw"

          Lbl_UNIT2b_kw.Text = Math.Round(obj_wtw_a.kw, 1) & " kW"
          lbl_UNIT7b_kw.Text = Math.Round(obj_wtw_b.kw, 1) & " kW"

        End If

        With obj_munit7b
          .abs_vocht = obj_munit7a.abs_vocht
          If obj_munit2a.temp > obj_munit2b.temp Then
            ' Condenser heat goes to the extract side: 7b = 7a + kw / qm_toev. For example, 13 °C,
            ' 40 kW and qm_toev 2 give 33 °C.
            .temp = obj_munit7a.temp + obj_wtw_b.kw / qm_toev   'uitkomst temp na verwarming.
          Else
            .temp = obj_munit7a.temp
          End If
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_munit3b.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

      ' Layout 7 extends layout 6 with stage 4 on the extract air. 6a is first conditioned into
      ' 4b, and 4b replaces 6b as the exchanger's warm inlet.
      Case 7

        twincoil.Visible = False
        kruisstroomwisselaar.Visible = False
        warmtewiel.Visible = False
        warmtepomp.Visible = False
        kantherm.Visible = False
        evmelor.Visible = False
        warmtepomp_3.Visible = True

        temperatuurrendement.Text = ""
        Vochtrendement.Text = ""
        Enthalpierendement.Text = ""
        warmtewinst_voelbaar.Text = ""
        warmtewinst_latent.Text = ""
        warmtewinst_totaal.Text = ""

        ' Stage 4 options here act on 6a into 4b; the same option numbers mean the same actions as
        ' for stage 3.
        Select Case Cbo_unit4.SelectedIndex
          Case 0, 1            'verwarm obj_munit4b

            With obj_munit4b
              .abs_vocht = obj_munit6a.abs_vocht
              ' Temperature offset waarde on the extract air at constant moisture, clamped to
              ' saturation.
              .temp = obj_munit6a.temp + obj_munit4b.waarde
              .luchtdruk = obj_munit6a.luchtdruk
              .ntb = 0
              .rel_vocht = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

              If .rel_vocht > 1 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

          Case 2  'bevochtigen

            With obj_munit4b
              .temp = obj_munit6a.temp
              ' Adds waarde g/kg to the extract moisture at 6a's temperature; excess over
              ' saturation is removed below.
              .abs_vocht = obj_munit6a.abs_vocht + obj_munit4b.waarde
              .luchtdruk = obj_munit6a.luchtdruk
              .ntb = 0
              .rel_vocht = 0

              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            If obj_munit4b.rel_vocht > 1 Then
              obj_munit4b.abs_vocht = 0
              obj_munit4b.rel_vocht = 1
              obj_munit4b.ntb = 0
              obj_munit4b.berekening(obj_munit4b.luchtdruk, obj_munit4b.temp, obj_munit4b.rel_vocht, obj_munit4b.abs_vocht, obj_munit4b.ntb, obj_munit4b.enthalpie)
            End If

          Case 3

            ' 6a's own humidity is recalculated and its dew point stored, so this option changes
            ' the 6a values shown in the labels.
            With obj_munit6a
              .rel_vocht = 0
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              .dauwpunt = dp
            End With

            dauwpunt_aanvoerlucht = dp

            With obj_munit4b
              .temp = obj_munit6a.temp
              .abs_vocht = obj_munit6a.abs_vocht + obj_munit4b.waarde
              .luchtdruk = obj_munit6a.luchtdruk
              .ntb = 0
              .rel_vocht = 0

              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            If obj_munit4b.temp > 0 Then
              If obj_munit4b.waarde > 0 And obj_munit6a.rel_vocht < 1 Then
                ' Same constant-enthalpy relation as stage 3's option 3, now from 6a's enthalpy
                ' and 4b's raised moisture.
                unit_4_nieuw_temp = (obj_munit6a.enthalpie - obj_munit4b.abs_vocht / 1000 * 2500.6) / (1.006 + obj_munit4b.abs_vocht / 1000 * 1.864)

                If unit_4_nieuw_temp > 0 Then
                  obj_munit4b.temp = unit_4_nieuw_temp
                Else
                  obj_munit4b.temp = 0
                End If
                With obj_munit4b
                  .ntb = 0
                  .rel_vocht = 0
                  .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
                End With
              Else
                obj_munit4b.temp = obj_munit6a.temp
              End If
            End If

            If obj_munit4b.rel_vocht > 1 Then
              obj_munit4b.abs_vocht = 0
              obj_munit4b.rel_vocht = 1
              obj_munit4b.ntb = 0
              obj_munit4b.berekening(obj_munit4b.luchtdruk, obj_munit4b.temp, obj_munit4b.rel_vocht, obj_munit4b.abs_vocht, obj_munit4b.ntb, obj_munit4b.enthalpie)
            End If

            ' 4b is never left below 6a's dew point; if it is, it is set saturated at that
            ' temperature.
            If obj_munit4b.temp < dauwpunt_aanvoerlucht Then

              obj_munit4b.temp = dauwpunt_aanvoerlucht
              obj_munit4b.abs_vocht = 0
              obj_munit4b.rel_vocht = 1
              obj_munit4b.ntb = 0
              obj_munit4b.berekening(obj_munit4b.luchtdruk, obj_munit4b.temp, obj_munit4b.rel_vocht, obj_munit4b.abs_vocht, obj_munit4b.ntb, obj_munit4b.enthalpie)

            End If


          Case 4               'de kachel


            With obj_munit4b
              .temp = obj_munit6a.temp
              .rel_vocht = obj_munit6a.rel_vocht
              .abs_vocht = obj_munit6a.abs_vocht
              .enthalpie = obj_munit6a.enthalpie
              ' Pressure offset waarde applied to a copy of 6a.
              .luchtdruk = obj_munit6a.luchtdruk + obj_munit4b.waarde
              .ntb = 0
              .rel_vocht = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

              If .rel_vocht > 1 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

          Case 5

            ' Stage 4 heat pump: 4a is the evaporator outlet at its existing temperature with 6a's
            ' moisture, clamped above 0.99.
            With obj_munit4a
              .abs_vocht = obj_munit6a.abs_vocht
              .luchtdruk = obj_munit6a.luchtdruk
              .ntb = 0
              .rel_vocht = 0


              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

              If .rel_vocht > 0.99 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

            ' Runs while 6a is warmer than 4a. The duties are derived with 4b.cop in the same way
            ' as the other heat pumps.
            If obj_munit6a.temp > obj_munit4a.temp Then
              obj_munit4a.kw = qm_toev * (obj_munit4a.enthalpie - obj_munit6a.enthalpie)
              obj_munit4b.e_kw = Math.Abs(obj_munit4a.kw / obj_munit4b.cop)
              obj_munit4b.kw = Math.Abs(obj_munit4a.kw / obj_munit4b.cop + obj_munit4a.kw)

            Else
              obj_munit4a.kw = 0
              obj_munit4b.e_kw = 0
              obj_munit4b.kw = 0
            End If

            lbl_unit4_verdamper.Text = Math.Round(obj_munit4a.kw, 1) & " Kw"
            lbl_unit4_condensor.Text = Math.Round(obj_munit4b.kw, 1) & " Kw"

            lbl_unit4_e_input.Text = "< E_Input : " & Math.Round(obj_munit4b.e_kw, 1) & " Kw"


            With obj_munit4b
              If obj_munit6a.temp > obj_munit4a.temp Then
                ' 4b is 6a plus condenser heat / qm_toev, with 4a's moisture after the evaporator.
                .temp = obj_munit6a.temp + obj_munit4b.kw / qm_toev   'uitkomst temp na verwarming.
              Else
                .temp = obj_munit6a.temp
              End If
              .abs_vocht = obj_munit4a.abs_vocht
              .luchtdruk = obj_munit4a.luchtdruk
              .ntb = 0
              .rel_vocht = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            With obj_munit4b
              If .rel_vocht > 0.99 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

          Case 6   'obj_munit4a gelijk obj_munit4b

            ' Pass-through copy of 6a into 4b without a recalculation.
            With obj_munit4b
              .temp = obj_munit6a.temp
              .rel_vocht = obj_munit6a.rel_vocht
              .abs_vocht = obj_munit6a.abs_vocht
              .enthalpie = obj_munit6a.enthalpie
              .luchtdruk = obj_munit6a.luchtdruk
            End With
        End Select


        ' The supply mix is done only after stage 4, still from the previous tick's 7b.
        obj_munit1a.temp = (qm_buit * obj_buiten.temp + qm_rec * obj_munit7b.temp) / qm_toev

        With obj_munit1a
          .abs_vocht = (qm_buit * obj_buiten.abs_vocht + qm_rec * obj_munit7b.abs_vocht) / qm_toev
          .rel_vocht = 0
          .ntb = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If

          'bereken dauwpunt1
          obj_munit1a.dauwpunt = dp
        End With

        ' The exchanger's warm inlet in this layout is 4b, computed above in the same tick.
        delta_t = obj_munit4b.temp - obj_munit1a.temp

        If delta_t = 0 Or wtw_rendement = 0 Then
          obj_munit2a.temp = obj_munit1a.temp
          obj_munit7a.temp = obj_munit4b.temp
          With obj_munit2a
            .abs_vocht = obj_munit1a.abs_vocht
            .ntb = 0
            .rel_vocht = 0
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

        Else

          'bereken temp obj_munit7a die onttrokken wordt door ekb in de luchtaanvoer.
          obj_munit2a.temp = (obj_munit4b.temp - obj_munit1a.temp) * (wtw_rendement / 100) + obj_munit1a.temp
          ' 7a drops by the amount 2a rises, measured against 4b.
          obj_munit7a.temp = obj_munit4b.temp - (obj_munit4b.temp - obj_munit1a.temp) * (wtw_rendement / 100)

          With obj_munit7a
            .abs_vocht = obj_munit4b.abs_vocht
            .ntb = 0
            .rel_vocht = 0
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          End With

          'bereken temp obj_munit2a die onttrokken wordt door ekb in de luchtaanvoer.
          With obj_munit2a
            .abs_vocht = obj_munit1a.abs_vocht
            .ntb = 0
            .rel_vocht = 0
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

            ' A saturated 2a restarts at 1a's dew point, as in layout 6.
            If obj_munit2a.rel_vocht >= 1 Then

              With obj_dauwpunt
                .temp = obj_munit1a.dauwpunt 'invoeren van de juiste temperatuur
                .abs_vocht = 0
                .ntb = 0
                .rel_vocht = 1
                .luchtdruk = obj_buiten.luchtdruk
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End With

              With obj_munit2a
                .temp = obj_dauwpunt.temp 'dauwpunt invoeren om terug te berekenen welk onttrokken vocht de Ekb veriverd.
                .abs_vocht = 0
                .ntb = 0
                .rel_vocht = 1
                .luchtdruk = obj_buiten.luchtdruk
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End With

            End If

            ' Balance search with 4b as the extract inlet, lowering 2a in 0.1 K steps, at most 200
            ' of them.
            over = obj_munit7a.enthalpie - obj_munit4b.enthalpie - (obj_munit1a.enthalpie - obj_munit2a.enthalpie)
            tel = 200
            Do Until tel = 0 Or over < 1 / 10
              tel = tel - 1
              With obj_munit2a
                .temp = .temp - 1 / 10
                .abs_vocht = 0
                .ntb = 0
                .rel_vocht = 1
                .luchtdruk = obj_buiten.luchtdruk
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End With
              over = obj_munit7a.enthalpie - obj_munit4b.enthalpie - (obj_munit1a.enthalpie - obj_munit2a.enthalpie)
            Loop
          End With


        End If

        With obj_munit2b
          .abs_vocht = obj_munit2a.abs_vocht

          ' As in layout 6, the previous 2b decides whether 2b is held at waarde or follows 2a.
          If obj_munit2b.temp >= obj_wtw_a.waarde Then
            .temp = obj_wtw_a.waarde
          Else
            .temp = obj_munit2a.temp
          End If
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht >= 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

        ' Stage 3 on the supply air 2b gives 3b. In this layout 3b is not fed back to 6b.
        Select Case Cbo_unit3.SelectedIndex

          Case 0, 1            'verwarm obj_munit3b

            With obj_munit3b
              .abs_vocht = obj_munit2b.abs_vocht
              'versterk verwarmig met eke schakelt + of - .waarde 
              .temp = obj_munit2b.temp + obj_munit3b.waarde
              .luchtdruk = obj_munit2b.luchtdruk
              .ntb = 0
              .rel_vocht = 0

              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

              If .rel_vocht > 1 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

          Case 2   'bevochtigen

            With obj_munit3b
              .temp = obj_munit2b.temp
              ' Steam-style moisture addition at 2b's temperature, clamped to saturation.
              .abs_vocht = obj_munit2b.abs_vocht + obj_munit3b.waarde
              .luchtdruk = obj_munit2b.luchtdruk
              .ntb = 0
              .rel_vocht = 0

              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            If obj_munit3b.rel_vocht > 1 Then
              obj_munit3b.abs_vocht = 0
              obj_munit3b.rel_vocht = 1
              obj_munit3b.ntb = 0
              obj_munit3b.berekening(obj_munit3b.luchtdruk, obj_munit3b.temp, obj_munit3b.rel_vocht, obj_munit3b.abs_vocht, obj_munit3b.ntb, obj_munit3b.enthalpie)
            End If

          Case 3      'regel aan obj_munit3b.waarde eindpunt

            With obj_munit2b
              .rel_vocht = 0
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

              .dauwpunt = dp
            End With

            ' 2b's dew point is the floor for 3b in this option.
            dauwpunt_aanvoerlucht = dp

            With obj_munit3b
              .temp = obj_munit2b.temp
              .abs_vocht = obj_munit2b.abs_vocht + obj_munit3b.waarde
              .luchtdruk = obj_munit2b.luchtdruk
              .ntb = 0
              .rel_vocht = 0

              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            If obj_munit3b.temp > 0 Then
              If obj_munit3b.waarde > 0 And obj_munit2b.rel_vocht < 1 Then
                ' Temperature that keeps 2b's enthalpy at 3b's higher moisture, floored at 0 °C
                ' below.
                unit_3_nieuw_temp = (obj_munit2b.enthalpie - obj_munit3b.abs_vocht / 1000 * 2500.6) / (1.006 + obj_munit3b.abs_vocht / 1000 * 1.864)

                If unit_3_nieuw_temp > 0 Then
                  obj_munit3b.temp = unit_3_nieuw_temp
                Else
                  obj_munit3b.temp = 0
                End If
                With obj_munit3b
                  .ntb = 0
                  .rel_vocht = 0
                  .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
                End With
              Else
                obj_munit3b.temp = obj_munit2b.temp
              End If
            End If

            If obj_munit3b.rel_vocht > 1 Then
              obj_munit3b.abs_vocht = 0
              obj_munit3b.rel_vocht = 1
              obj_munit3b.ntb = 0
              obj_munit3b.berekening(obj_munit3b.luchtdruk, obj_munit3b.temp, obj_munit3b.rel_vocht, obj_munit3b.abs_vocht, obj_munit3b.ntb, obj_munit3b.enthalpie)
            End If

            ' Raises 3b to 2b's dew point, saturated, if the drop went below it.
            If obj_munit3b.temp < dauwpunt_aanvoerlucht Then

              obj_munit3b.temp = dauwpunt_aanvoerlucht
              obj_munit3b.abs_vocht = 0
              obj_munit3b.rel_vocht = 1
              obj_munit3b.ntb = 0
              obj_munit3b.berekening(obj_munit3b.luchtdruk, obj_munit3b.temp, obj_munit3b.rel_vocht, obj_munit3b.abs_vocht, obj_munit3b.ntb, obj_munit3b.enthalpie)

            End If

          Case 4               'de kachel


            With obj_munit3b
              .temp = obj_munit2b.temp
              .rel_vocht = obj_munit2b.rel_vocht
              .abs_vocht = obj_munit2b.abs_vocht
              .enthalpie = obj_munit2b.enthalpie
              ' Pressure offset variant on a copy of 2b.
              .luchtdruk = obj_munit2b.luchtdruk + obj_munit3b.waarde
              .ntb = 0
              .rel_vocht = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

              If .rel_vocht > 1 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

          Case 5

            ' 3a evaporator outlet at its existing temperature with 2b's moisture.
            With obj_munit3a
              .abs_vocht = obj_munit2b.abs_vocht
              .luchtdruk = obj_munit2b.luchtdruk
              .ntb = 0
              .rel_vocht = 0


              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

              If .rel_vocht > 0.99 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With


            ' Stage 3 heat pump duties, zero when 2b is not warmer than 3a.
            If obj_munit2b.temp > obj_munit3a.temp Then
              obj_munit3a.kw = qm_toev * (obj_munit3a.enthalpie - obj_munit2b.enthalpie)
              obj_munit3b.e_kw = Math.Abs(obj_munit3a.kw / obj_munit3b.cop)
              obj_munit3b.kw = Math.Abs(obj_munit3a.kw / obj_munit3b.cop + obj_munit3a.kw)

            Else
              obj_munit3a.kw = 0
              obj_munit3b.e_kw = 0
              obj_munit3b.kw = 0
            End If

            lbl_unit3_verdamper.Text = Math.Round(obj_munit3a.kw, 1) & " Kw"
            lbl_unit3_condensor.Text = Math.Round(obj_munit3b.kw, 1) & " Kw"

            lbl_unit3_e_input.Text = "< E_Input : " & Math.Round(obj_munit3b.e_kw, 1) & " Kw"


            With obj_munit3b
              If obj_munit2b.temp > obj_munit3a.temp Then
                ' 3b is 2b plus condenser heat / qm_toev, with 3a's moisture.
                .temp = obj_munit2b.temp + obj_munit3b.kw / qm_toev   'uitkomst temp na verwarming.
              Else
                .temp = obj_munit2b.temp
              End If
              .abs_vocht = obj_munit3a.abs_vocht
              .luchtdruk = obj_munit3a.luchtdruk
              .ntb = 0
              .rel_vocht = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            With obj_munit3b
              If .rel_vocht > 0.99 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

          Case 6   'obj_munit3a gelijk obj_munit3b

            ' Plain copy of 2b into 3b.
            With obj_munit3b
              .temp = obj_munit2b.temp
              .rel_vocht = obj_munit2b.rel_vocht
              .abs_vocht = obj_munit2b.abs_vocht
              .enthalpie = obj_munit2b.enthalpie
              .luchtdruk = obj_munit2b.luchtdruk
            End With


        End Select

        'verwarm lucht obj_munit7a
        With obj_munit7a
          ' 7a takes 4b's moisture and 3b's pressure at the temperature from the exchanger step.
          .rel_vocht = 0
          .abs_vocht = obj_munit4b.abs_vocht
          .ntb = 0
          .luchtdruk = obj_munit3b.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

        ' Heat pump between 2a and 2b, labelled as in layout 6.
        If obj_munit2a.temp > obj_munit2b.temp Then
          obj_wtw_a.kw = qm_toev * (obj_munit2b.enthalpie - obj_munit2a.enthalpie)
          obj_wtw_b.kw = Math.Abs(obj_wtw_a.kw / obj_wtw_b.cop + obj_wtw_a.kw)
          obj_wtw_b.e_kw = Math.Abs(obj_wtw_a.kw / obj_wtw_b.cop)

          lbl_e_input2.Text = "E_Input : " & Math.Round(obj_wtw_b.e_kw, 1) & " Kw"

          Lbl_UNIT2b_kw.Text = Math.Round(obj_wtw_a.kw, 1) & " kW"
          lbl_UNIT7b_kw.Text = Math.Round(obj_wtw_b.kw, 1) & " kW"

        Else
          obj_wtw_a.kw = 0
          obj_wtw_b.kw = 0
          obj_wtw_b.e_kw = 0
          lbl_e_input2.Text = "E_Input : " & Math.Round(obj_wtw_b.e_kw, 1) & " Kw"

          Lbl_UNIT2b_kw.Text = Math.Round(obj_wtw_a.kw, 1) & " kW"
          lbl_UNIT7b_kw.Text = Math.Round(obj_wtw_b.kw, 1) & " kW"

        End If

        With obj_munit7b
          .abs_vocht = obj_munit7a.abs_vocht
          If obj_munit2a.temp > obj_munit2b.temp Then
            ' Condenser heat raises the extract outlet 7b above 7a.
            .temp = obj_munit7a.temp + obj_wtw_b.kw / qm_toev   'uitkomst temp na verwarming.
          Else
            .temp = obj_munit7a.temp
          End If
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_munit3b.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With


      ' Layout 8 has two exchangers in series. The first works between outdoor air 1a and 2b,
      ' giving 2a and 3b. The evaporator works between 2a and 2b. The second exchanger works
      ' between 3b and the stage 5 output 5b, giving 4b and 8.
      Case 8

        twincoil.Visible = False
        kruisstroomwisselaar.Visible = False
        warmtewiel.Visible = False
        warmtepomp.Visible = False
        kantherm.Visible = False
        warmtepomp_3.Visible = False
        evmelor.Visible = True

        temperatuurrendement.Text = ""
        Vochtrendement.Text = ""
        Enthalpierendement.Text = ""
        warmtewinst_voelbaar.Text = ""
        warmtewinst_latent.Text = ""
        warmtewinst_totaal.Text = ""

        With obj_munit1a
          ' No recirculation: 1a is the outdoor air itself, recalculated with its dew point.
          .temp = obj_buiten.temp
          .abs_vocht = obj_buiten.abs_vocht
          .rel_vocht = 0
          .ntb = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
          .dauwpunt = dp
        End With

        ' 2b here is the previous tick's value, because it is set further down. It serves as the
        ' warm inlet of the first exchanger.
        delta_t = obj_munit2b.temp - obj_munit1a.temp

        ' The first exchanger uses wtw_rendement_1 instead of wtw_rendement.
        If delta_t = 0 Or wtw_rendement_1 = 0 Then
          obj_munit2a.temp = obj_munit1a.temp
          obj_munit3b.temp = obj_munit2b.temp
          With obj_munit2a
            .abs_vocht = obj_munit1a.abs_vocht
            .ntb = 0
            .rel_vocht = 0
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

        Else
          'bereken temp obj_munit2a die onttrokken wordt door ekb in de luchtaanvoer.
          obj_munit2a.temp = (obj_munit2b.temp - obj_munit1a.temp) * (wtw_rendement_1 / 100) + obj_munit1a.temp
          ' 3b is the warm side's outlet. For example, 1a 0 °C, 2b 18 °C and 50 % give 2a 9 °C and
          ' 3b 9 °C.
          obj_munit3b.temp = obj_munit2b.temp - (obj_munit2b.temp - obj_munit1a.temp) * (wtw_rendement_1 / 100)

          With obj_munit3b
            .abs_vocht = obj_munit2b.abs_vocht
            .ntb = 0
            .rel_vocht = 0
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          End With

          With obj_munit2a
            .abs_vocht = obj_munit1a.abs_vocht
            .ntb = 0
            .rel_vocht = 0
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

            If obj_munit2a.rel_vocht >= 1 Then

              With obj_dauwpunt
                .temp = obj_munit1a.dauwpunt 'invoeren van de juiste temperatuur
                .abs_vocht = 0
                .ntb = 0
                .rel_vocht = 1
                .luchtdruk = obj_buiten.luchtdruk
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End With

              With obj_munit2a
                .temp = obj_dauwpunt.temp 'dauwpunt invoeren om terug te berekenen welk onttrokken vocht de Ekb veriverd.
                .abs_vocht = 0
                .ntb = 0
                .rel_vocht = 1
                .luchtdruk = obj_buiten.luchtdruk
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End With

            End If

            ' Balance for the first exchanger: change across 2b to 3b against change across 1a to
            ' 2a. 2a is lowered in 0.1 K steps.
            over = obj_munit3b.enthalpie - obj_munit2b.enthalpie - (obj_munit1a.enthalpie - obj_munit2a.enthalpie)
            tel = 200
            Do Until tel = 0 Or over < 1 / 10
              tel = tel - 1
              With obj_munit2a
                .temp = .temp - 1 / 10
                .abs_vocht = 0
                .ntb = 0
                .rel_vocht = 1
                .luchtdruk = obj_buiten.luchtdruk
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End With
              over = obj_munit3b.enthalpie - obj_munit2b.enthalpie - (obj_munit1a.enthalpie - obj_munit2a.enthalpie)
            Loop
          End With
        End If

        With obj_munit2b
          .abs_vocht = obj_munit2a.abs_vocht

          ' Setpoint hold on 2b, decided by the previous 2b temperature.
          If obj_munit2b.temp >= obj_wtw_a.waarde Then
            .temp = obj_wtw_a.waarde
          Else
            .temp = obj_munit2a.temp
          End If
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht >= 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With


        ' Evaporator duty from 2a down to 2b. The condenser figure in obj_wtw_b.kw feeds only the
        ' labels in this layout.
        If obj_munit2a.temp > obj_munit2b.temp Then
          obj_wtw_a.kw = qm_toev * (obj_munit2b.enthalpie - obj_munit2a.enthalpie)
          obj_wtw_b.kw = Math.Abs(obj_wtw_a.kw / obj_wtw_b.cop + obj_wtw_a.kw)
          obj_wtw_b.e_kw = Math.Abs(obj_wtw_a.kw / obj_wtw_b.cop)

          lbl_e_input2.Text = "E_Input : " & Math.Round(obj_wtw_b.e_kw, 1) & " Kw"

          Lbl_UNIT2b_kw.Text = Math.Round(obj_wtw_a.kw, 1) & " kW"
          Lbl_UNIT_kw.Text = Math.Round(obj_wtw_b.kw, 1) & " kW"
          ' Lbl_UNIT_t1 shows str_t1 whether or not the heat pump runs.
          Lbl_UNIT_t1.Text = str_t1

        Else
          obj_wtw_a.kw = 0
          obj_wtw_b.kw = 0
          obj_wtw_b.e_kw = 0
          lbl_e_input2.Text = "E_Input : " & Math.Round(obj_wtw_b.e_kw, 1) & " Kw"

          Lbl_UNIT2b_kw.Text = Math.Round(obj_wtw_a.kw, 1) & " kW"
          Lbl_UNIT_kw.Text = Math.Round(obj_wtw_b.kw, 1) & " kW"
          Lbl_UNIT_t1.Text = str_t1

        End If


        With obj_munit3b
          ' 3b is recalculated with the new 2b's moisture, replacing the moisture it took from the
          ' previous 2b in the exchanger step.
          .abs_vocht = obj_munit2b.abs_vocht
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(obj_munit3b.luchtdruk, obj_munit3b.temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

        ' Stage 5 conditions the extract air 6a into 5b, which feeds the second exchanger.
        Select Case Cbo_unit5.SelectedIndex
          Case 0, 1            'verwarm obj_munit5b

            With obj_munit5b
              .abs_vocht = obj_munit6a.abs_vocht
              ' Offset heating of 6a by waarde into 5b.
              .temp = obj_munit6a.temp + obj_munit5b.waarde
              .luchtdruk = obj_munit6a.luchtdruk
              .ntb = 0
              .rel_vocht = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

              If .rel_vocht > 1 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

          Case 2  'bevochtigen

            With obj_munit5b
              .temp = obj_munit6a.temp
              ' Adds waarde g/kg to 6a's moisture at constant temperature.
              .abs_vocht = obj_munit6a.abs_vocht + obj_munit5b.waarde
              .luchtdruk = obj_munit6a.luchtdruk
              .ntb = 0
              .rel_vocht = 0

              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            If obj_munit5b.rel_vocht > 1 Then
              obj_munit5b.abs_vocht = 0
              obj_munit5b.rel_vocht = 1
              obj_munit5b.ntb = 0
              obj_munit5b.berekening(obj_munit5b.luchtdruk, obj_munit5b.temp, obj_munit5b.rel_vocht, obj_munit5b.abs_vocht, obj_munit5b.ntb, obj_munit5b.enthalpie)
            End If

          Case 3

            With obj_munit6a
              .rel_vocht = 0
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              ' 6a's dew point is the floor for 5b.
              .dauwpunt = dp
            End With

            dauwpunt_aanvoerlucht = dp

            With obj_munit5b
              .temp = obj_munit6a.temp
              .abs_vocht = obj_munit6a.abs_vocht + obj_munit5b.waarde
              .luchtdruk = obj_munit6a.luchtdruk
              .ntb = 0
              .rel_vocht = 0

              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            If obj_munit5b.temp > 0 Then
              If obj_munit5b.waarde > 0 And obj_munit6a.rel_vocht < 1 Then
                ' Constant-enthalpy temperature from 6a's enthalpy at 5b's moisture.
                unit_5_nieuw_temp = (obj_munit6a.enthalpie - obj_munit5b.abs_vocht / 1000 * 2500.6) / (1.006 + obj_munit5b.abs_vocht / 1000 * 1.864)

                If unit_5_nieuw_temp > 0 Then
                  obj_munit5b.temp = unit_5_nieuw_temp
                Else
                  obj_munit5b.temp = 0
                End If
                With obj_munit5b
                  .ntb = 0
                  .rel_vocht = 0
                  .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
                End With
              Else
                obj_munit5b.temp = obj_munit6a.temp
              End If
            End If

            If obj_munit5b.rel_vocht > 1 Then
              obj_munit5b.abs_vocht = 0
              obj_munit5b.rel_vocht = 1
              obj_munit5b.ntb = 0
              obj_munit5b.berekening(obj_munit5b.luchtdruk, obj_munit5b.temp, obj_munit5b.rel_vocht, obj_munit5b.abs_vocht, obj_munit5b.ntb, obj_munit5b.enthalpie)
            End If

            ' Saturated at 6a's dew point if 5b fell below it.
            If obj_munit5b.temp < dauwpunt_aanvoerlucht Then

              obj_munit5b.temp = dauwpunt_aanvoerlucht
              obj_munit5b.abs_vocht = 0
              obj_munit5b.rel_vocht = 1
              obj_munit5b.ntb = 0
              obj_munit5b.berekening(obj_munit5b.luchtdruk, obj_munit5b.temp, obj_munit5b.rel_vocht, obj_munit5b.abs_vocht, obj_munit5b.ntb, obj_munit5b.enthalpie)

            End If

          Case 4               'de kachel


            With obj_munit5b
              .temp = obj_munit6a.temp
              .rel_vocht = obj_munit6a.rel_vocht
              .abs_vocht = obj_munit6a.abs_vocht
              .enthalpie = obj_munit6a.enthalpie
              ' Pressure offset applied to a copy of 6a.
              .luchtdruk = obj_munit6a.luchtdruk + obj_munit5b.waarde
              .ntb = 0
              .rel_vocht = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

              If .rel_vocht > 1 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

          Case 5

            ' 5a evaporator outlet with 6a's moisture at 5a's existing temperature.
            With obj_munit5a
              .abs_vocht = obj_munit6a.abs_vocht
              .luchtdruk = obj_munit6a.luchtdruk
              .ntb = 0
              .rel_vocht = 0


              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

              If .rel_vocht > 0.99 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

            ' Stage 5 heat pump duties, derived with 5b.cop.
            If obj_munit6a.temp > obj_munit5a.temp Then
              obj_munit5a.kw = qm_toev * (obj_munit5a.enthalpie - obj_munit6a.enthalpie)
              obj_munit5b.e_kw = Math.Abs(obj_munit5a.kw / obj_munit5b.cop)
              obj_munit5b.kw = Math.Abs(obj_munit5a.kw / obj_munit5b.cop + obj_munit5a.kw)

            Else
              obj_munit5a.kw = 0
              obj_munit5b.e_kw = 0
              obj_munit5b.kw = 0
            End If

            lbl_unit5_verdamper.Text = Math.Round(obj_munit5a.kw, 1) & " Kw"
            lbl_unit5_condensor.Text = Math.Round(obj_munit5b.kw, 1) & " Kw"

            lbl_unit5_e_input.Text = "< E_Input : " & Math.Round(obj_munit5b.e_kw, 1) & " Kw"


            With obj_munit5b
              If obj_munit6a.temp > obj_munit5a.temp Then
                ' 5b is 6a plus condenser heat / qm_toev, with 5a's moisture.
                .temp = obj_munit6a.temp + obj_munit5b.kw / qm_toev   'uitkomst temp na verwarming.
              Else
                .temp = obj_munit6a.temp
              End If
              .abs_vocht = obj_munit5a.abs_vocht
              .luchtdruk = obj_munit5a.luchtdruk
              .ntb = 0
              .rel_vocht = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With

            With obj_munit5b
              If .rel_vocht > 0.99 Then
                .abs_vocht = 0
                .rel_vocht = 1
                .ntb = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End If
            End With

          Case 6   'obj_munit5a gelijk obj_munit5b

            ' Copy of 6a into 5b.
            With obj_munit5b
              .temp = obj_munit6a.temp
              .rel_vocht = obj_munit6a.rel_vocht
              .abs_vocht = obj_munit6a.abs_vocht
              .enthalpie = obj_munit6a.enthalpie
              .luchtdruk = obj_munit6a.luchtdruk
            End With
        End Select

        'verwarm  3b

        With obj_munit3b
          ' 3b is recalculated at outdoor pressure, and its dew point is kept as the start for a
          ' condensing 4b.
          .rel_vocht = 0
          .ntb = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If

          obj_munit3b.dauwpunt = dp
        End With

        'Berekening van obj_munit4b en obj_munit8 uit obj_munit3b en obj_munit5b.

        delta_t = obj_munit5b.temp - obj_munit3b.temp

        ' The second exchanger uses wtw_rendement_2 between 3b (cold side) and 5b (warm side).
        If delta_t = 0 Or wtw_rendement_2 = 0 Then
          obj_munit4b.temp = obj_munit3b.temp
          obj_munit8.temp = obj_munit5b.temp

        Else
          ' For example, 3b 10 °C, 5b 22 °C and 50 % give 4b 16 °C and 8 16 °C.
          obj_munit4b.temp = (obj_munit5b.temp - obj_munit3b.temp) * (wtw_rendement_2 / 100) + obj_munit3b.temp
          obj_munit8.temp = obj_munit5b.temp - (obj_munit5b.temp - obj_munit3b.temp) * (wtw_rendement_2 / 100)

        End If

        With obj_munit5b
          ' 5b's moisture is rederived from its temperature and its current rel_vocht, and its dew
          ' point is stored for a condensing outlet 8. No saturation clamp is applied to 5b here.
          .abs_vocht = 0

          .ntb = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          obj_munit5b.dauwpunt = dp
        End With

        With obj_munit8
          ' Outlet 8 carries 5b's moisture at the exchanger temperature, clamped to saturation.
          .abs_vocht = obj_munit5b.abs_vocht
          .ntb = 0
          .rel_vocht = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0

            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With

        With obj_munit3b
          ' 3b is recalculated once more so that dp, read after this With block, is 3b's dew
          ' point.
          .rel_vocht = 0
          .ntb = 0
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

          If .rel_vocht > 1 Then
            .abs_vocht = 0
            .rel_vocht = 1
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End If
        End With
        obj_munit3b.dauwpunt = dp

        With obj_munit4b
          .ntb = 0
          .rel_vocht = 0
          ' 4b takes 3b's moisture at its exchanger temperature; its relative humidity decides the
          ' search below.
          .abs_vocht = obj_munit3b.abs_vocht
          .luchtdruk = obj_buiten.luchtdruk
          .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
        End With

        ' Condensation in 4b: it restarts on the saturation line at 3b's dew point.
        If obj_munit4b.rel_vocht >= 1 Then
          ' condensatie in dit gebied als rv is 100% en obj_munit4b zakt onder het dauwpunt.
          With obj_dauwpunt                        'invoeren berekening dauwpunt
            .temp = obj_munit3b.dauwpunt 'invoeren van de juiste temperatuur
            .abs_vocht = 0
            .ntb = 0
            .rel_vocht = 1
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          With obj_munit4b
            .temp = obj_dauwpunt.temp
            .abs_vocht = 0
            .ntb = 0
            .rel_vocht = 1
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          ' Second exchanger balance: change across 5b to 8 against change across 3b to 4b.
          ' Lowering 4b shrinks over.
          over = obj_munit8.enthalpie - obj_munit5b.enthalpie - (obj_munit3b.enthalpie - obj_munit4b.enthalpie)
          tel = 200
          Do Until tel = 0 Or over < 1 / 10
            tel = tel - 1
            With obj_munit4b
              .temp = .temp - 1 / 10
              .abs_vocht = 0
              .ntb = 0
              .rel_vocht = 1
              .luchtdruk = obj_buiten.luchtdruk
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With
            over = obj_munit8.enthalpie - obj_munit5b.enthalpie - (obj_munit3b.enthalpie - obj_munit4b.enthalpie)
          Loop
        End If

        ' Condensation in 8: it restarts at 5b's dew point.
        If obj_munit8.rel_vocht >= 1 Then
          ' condensatie in dit gebied als rv is 100% en obj_munit8 zakt onder het dauwpunt.
          With obj_dauwpunt
            .temp = obj_munit5b.dauwpunt 'invoeren van de juiste temperatuur
            .abs_vocht = 0
            .ntb = 0
            .rel_vocht = 1
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          With obj_munit8
            .temp = obj_dauwpunt.temp
            .abs_vocht = 0
            .ntb = 0
            .rel_vocht = 1
            .luchtdruk = obj_buiten.luchtdruk
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          ' Mirrored balance, lowering 8 until the drop across 5b to 8 matches the rise across 3b
          ' to 4b.
          over = obj_munit4b.enthalpie - obj_munit3b.enthalpie - (obj_munit5b.enthalpie - obj_munit8.enthalpie)
          tel = 200
          Do Until tel = 0 Or over < 1 / 10
            tel = tel - 1
            With obj_munit8
              .temp = .temp - 1 / 10
              .abs_vocht = 0
              .ntb = 0
              .rel_vocht = 1
              .luchtdruk = obj_buiten.luchtdruk
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End With
            over = obj_munit4b.enthalpie - obj_munit3b.enthalpie - (obj_munit5b.enthalpie - obj_munit8.enthalpie)

          Loop
        End If

    End Select

    ' Layouts 6, 7 and 8 set their stage points inside their own case, so this serial stage 3 runs
    ' only for the others, including index -1.
    If Cbo_wtw_k.SelectedIndex <> 6 And Cbo_wtw_k.SelectedIndex <> 7 And Cbo_wtw_k.SelectedIndex <> 8 Then
      Select Case Cbo_unit3.SelectedIndex
        Case 0, 1            'verwarm obj_munit3b

          With obj_munit3b
            .abs_vocht = obj_munit2b.abs_vocht
            'versterk verwarmig met eke schakelt + of - .waarde 
            .temp = obj_munit2b.temp + obj_munit3b.waarde
            .luchtdruk = obj_munit2b.luchtdruk
            .ntb = 0
            .rel_vocht = 0

            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

            If .rel_vocht > 1 Then
              .abs_vocht = 0
              .rel_vocht = 1
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End If
          End With

        Case 2   'bevochtigen

          With obj_munit3b
            .temp = obj_munit2b.temp
            ' Adds waarde g/kg at constant temperature, clamped to saturation.
            .abs_vocht = obj_munit2b.abs_vocht + obj_munit3b.waarde
            .luchtdruk = obj_munit2b.luchtdruk
            .ntb = 0
            .rel_vocht = 0

            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          If obj_munit3b.rel_vocht > 1 Then
            obj_munit3b.abs_vocht = 0
            obj_munit3b.rel_vocht = 1
            obj_munit3b.ntb = 0
            obj_munit3b.berekening(obj_munit3b.luchtdruk, obj_munit3b.temp, obj_munit3b.rel_vocht, obj_munit3b.abs_vocht, obj_munit3b.ntb, obj_munit3b.enthalpie)
          End If

        Case 3      'regel aan obj_munit3b.waarde eindpunt

          With obj_munit2b
            .rel_vocht = 0
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

            .dauwpunt = dp
          End With

          ' 2b's dew point, computed just above, is the lower limit for 3b.
          dauwpunt_aanvoerlucht = dp

          With obj_munit3b
            .temp = obj_munit2b.temp
            .abs_vocht = obj_munit2b.abs_vocht + obj_munit3b.waarde
            .luchtdruk = obj_munit2b.luchtdruk
            .ntb = 0
            .rel_vocht = 0

            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          If obj_munit3b.temp > 0 Then
            If obj_munit3b.waarde > 0 And obj_munit2b.rel_vocht < 1 Then
              ' Temperature at 2b's enthalpy after adding moisture, for example about 19.6 °C from
              ' h 40 at 8 g/kg.
              unit_3_nieuw_temp = (obj_munit2b.enthalpie - obj_munit3b.abs_vocht / 1000 * 2500.6) / (1.006 + obj_munit3b.abs_vocht / 1000 * 1.864)

              If unit_3_nieuw_temp > 0 Then
                obj_munit3b.temp = unit_3_nieuw_temp
              Else
                obj_munit3b.temp = 0
              End If
              With obj_munit3b
                .ntb = 0
                .rel_vocht = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End With
            Else
              obj_munit3b.temp = obj_munit2b.temp
            End If
          End If

          If obj_munit3b.rel_vocht > 1 Then
            obj_munit3b.abs_vocht = 0
            obj_munit3b.rel_vocht = 1
            obj_munit3b.ntb = 0
            obj_munit3b.berekening(obj_munit3b.luchtdruk, obj_munit3b.temp, obj_munit3b.rel_vocht, obj_munit3b.abs_vocht, obj_munit3b.ntb, obj_munit3b.enthalpie)
          End If

          ' Holds 3b at 2b's dew point, saturated, when it would drop below.
          If obj_munit3b.temp < dauwpunt_aanvoerlucht Then

            obj_munit3b.temp = dauwpunt_aanvoerlucht
            obj_munit3b.abs_vocht = 0
            obj_munit3b.rel_vocht = 1
            obj_munit3b.ntb = 0
            obj_munit3b.berekening(obj_munit3b.luchtdruk, obj_munit3b.temp, obj_munit3b.rel_vocht, obj_munit3b.abs_vocht, obj_munit3b.ntb, obj_munit3b.enthalpie)

          End If

        Case 4               'de kachel


          With obj_munit3b
            .temp = obj_munit2b.temp
            .rel_vocht = obj_munit2b.rel_vocht
            .abs_vocht = obj_munit2b.abs_vocht
            .enthalpie = obj_munit2b.enthalpie
            ' Pressure offset waarde on a copy of 2b.
            .luchtdruk = obj_munit2b.luchtdruk + obj_munit3b.waarde
            .ntb = 0
            .rel_vocht = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

            If .rel_vocht > 1 Then
              .abs_vocht = 0
              .rel_vocht = 1
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End If
          End With

        Case 5

          With obj_munit3a
            .abs_vocht = obj_munit2b.abs_vocht
            .luchtdruk = obj_munit2b.luchtdruk
            .ntb = 0
            .rel_vocht = 0


            ' The evaporator outlet 3a is computed at its existing temperature with 2b's moisture,
            ' clamped above 0.99.
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

            If .rel_vocht > 0.99 Then
              .abs_vocht = 0
              .rel_vocht = 1
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End If
          End With


          If obj_munit2b.temp > obj_munit3a.temp Then
            obj_munit3a.kw = qm_toev * (obj_munit3a.enthalpie - obj_munit2b.enthalpie)
            obj_munit3b.e_kw = Math.Abs(obj_munit3a.kw / obj_munit3b.cop)
            ' The condenser figure here is |duty| + electric input. For a negative duty and a
            ' positive cop this equals |duty/cop + duty|: −30 with cop 3 gives 30 + 10 = 40 either
            ' way.
            obj_munit3b.kw = Math.Abs(obj_munit3a.kw) + obj_munit3b.e_kw

          Else
            obj_munit3a.kw = 0
            obj_munit3b.e_kw = 0
            obj_munit3b.kw = 0
          End If
          lbl_unit3_condensor.Text = Math.Round(obj_munit3b.kw, 1) & " Kw"
          lbl_unit3_verdamper.Text = Math.Round(obj_munit3a.kw, 1) & " Kw"
          lbl_unit3_e_input.Text = "< E_Input : " & Math.Round(obj_munit3b.e_kw, 1) & " Kw"


          With obj_munit3b
            If obj_munit2b.temp > obj_munit3a.temp Then
              ' This block starts 3b from 3a's temperature, not 2b's as in layouts 6 and 7. For
              ' example, 3a 10 °C, 40 kW and qm_toev 2 give 30 °C.
              .temp = obj_munit3a.temp + obj_munit3b.kw / qm_toev   'uitkomst temp na verwarming.
            Else
              .temp = obj_munit2b.temp
            End If
            .abs_vocht = obj_munit3a.abs_vocht
            .luchtdruk = obj_munit3a.luchtdruk
            .ntb = 0
            .rel_vocht = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          With obj_munit3b
            If .rel_vocht > 0.99 Then
              .abs_vocht = 0
              .rel_vocht = 1
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End If
          End With

        Case 6   'obj_munit3a gelijk obj_munit3b

          ' Copy of 2b into 3b without a recalculation.
          With obj_munit3b
            .temp = obj_munit2b.temp
            .rel_vocht = obj_munit2b.rel_vocht
            .abs_vocht = obj_munit2b.abs_vocht
            .enthalpie = obj_munit2b.enthalpie
            .luchtdruk = obj_munit2b.luchtdruk
          End With


      End Select
    End If

    ' Serial stage 4 acts on 3b to give 4b, for the same layouts as stage 3 above.
    If Cbo_wtw_k.SelectedIndex <> 6 And Cbo_wtw_k.SelectedIndex <> 7 And Cbo_wtw_k.SelectedIndex <> 8 Then
      Select Case Cbo_unit4.SelectedIndex
        Case 0, 1            'verwarm obj_munit4b
          ' 4a's rel_vocht is cleared for the options that do not use the evaporator point 4a;
          ' options 5 and 6 leave it as it is.
          obj_munit4a.rel_vocht = 0

          With obj_munit4b
            .abs_vocht = obj_munit3b.abs_vocht
            'versterk verwarmig met eke schakelt + of - .waarde 
            .temp = obj_munit3b.temp + obj_munit4b.waarde
            .luchtdruk = obj_munit3b.luchtdruk
            .ntb = 0
            .rel_vocht = 0

            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

            If .rel_vocht > 1 Then
              .abs_vocht = 0
              .rel_vocht = 1
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End If
          End With

        Case 2   'bevochtigen
          obj_munit4a.rel_vocht = 0

          With obj_munit4b
            .temp = obj_munit3b.temp
            ' Adds waarde g/kg to 3b's moisture at 3b's temperature.
            .abs_vocht = obj_munit3b.abs_vocht + obj_munit4b.waarde
            .luchtdruk = obj_munit3b.luchtdruk
            .ntb = 0
            .rel_vocht = 0

            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          If obj_munit4b.rel_vocht > 1 Then
            obj_munit4b.abs_vocht = 0
            obj_munit4b.rel_vocht = 1
            obj_munit4b.ntb = 0
            obj_munit4b.berekening(obj_munit4b.luchtdruk, obj_munit4b.temp, obj_munit4b.rel_vocht, obj_munit4b.abs_vocht, obj_munit4b.ntb, obj_munit4b.enthalpie)
          End If

        Case 3
          obj_munit4a.rel_vocht = 0

          With obj_munit3b
            .rel_vocht = 0
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            ' 3b's dew point becomes the lower limit for 4b.
            .dauwpunt = dp
          End With

          dauwpunt_aanvoerlucht = dp

          With obj_munit4b
            .temp = obj_munit3b.temp
            .abs_vocht = obj_munit3b.abs_vocht + obj_munit4b.waarde
            .luchtdruk = obj_munit3b.luchtdruk
            .ntb = 0
            .rel_vocht = 0

            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          If obj_munit4b.temp > 0 Then
            If obj_munit4b.waarde > 0 And obj_munit3b.rel_vocht < 1 Then
              ' Same constant-enthalpy relation, from 3b's enthalpy and 4b's moisture.
              unit_4_nieuw_temp = (obj_munit3b.enthalpie - obj_munit4b.abs_vocht / 1000 * 2500.6) / (1.006 + obj_munit4b.abs_vocht / 1000 * 1.864)

              If unit_4_nieuw_temp > 0 Then
                obj_munit4b.temp = unit_4_nieuw_temp
              Else
                obj_munit4b.temp = 0
              End If
              With obj_munit4b
                .ntb = 0
                .rel_vocht = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End With
            Else
              obj_munit4b.temp = obj_munit3b.temp
            End If
          End If

          If obj_munit4b.rel_vocht > 1 Then
            obj_munit4b.abs_vocht = 0
            obj_munit4b.rel_vocht = 1
            obj_munit4b.ntb = 0
            obj_munit4b.berekening(obj_munit4b.luchtdruk, obj_munit4b.temp, obj_munit4b.rel_vocht, obj_munit4b.abs_vocht, obj_munit4b.ntb, obj_munit4b.enthalpie)
          End If

          ' Saturated at 3b's dew point if 4b fell below it.
          If obj_munit4b.temp < dauwpunt_aanvoerlucht Then

            obj_munit4b.temp = dauwpunt_aanvoerlucht
            obj_munit4b.abs_vocht = 0
            obj_munit4b.rel_vocht = 1
            obj_munit4b.ntb = 0
            obj_munit4b.berekening(obj_munit4b.luchtdruk, obj_munit4b.temp, obj_munit4b.rel_vocht, obj_munit4b.abs_vocht, obj_munit4b.ntb, obj_munit4b.enthalpie)

          End If


        Case 4               'de kachel

          obj_munit4a.rel_vocht = 0

          With obj_munit4b
            .temp = obj_munit3b.temp
            .rel_vocht = obj_munit3b.rel_vocht
            .abs_vocht = obj_munit3b.abs_vocht
            .enthalpie = obj_munit3b.enthalpie
            ' Pressure offset applied to a copy of 3b.
            .luchtdruk = obj_munit3b.luchtdruk + obj_munit4b.waarde
            .ntb = 0
            .rel_vocht = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

            If .rel_vocht > 1 Then
              .abs_vocht = 0
              .rel_vocht = 1
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End If
          End With

        Case 5

          With obj_munit4a
            .abs_vocht = obj_munit3b.abs_vocht
            .luchtdruk = obj_munit3b.luchtdruk
            .ntb = 0
            .rel_vocht = 0


            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

            ' In the serial block the evaporator clamp triggers above 1, not above 0.99 as inside
            ' layouts 6 to 8.
            If .rel_vocht > 1 Then
              .abs_vocht = 0
              .rel_vocht = 1
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End If
          End With

          If obj_munit3b.temp > obj_munit4a.temp Then
            obj_munit4a.kw = qm_toev * (obj_munit4a.enthalpie - obj_munit3b.enthalpie)
            obj_munit4b.e_kw = Math.Abs(obj_munit4a.kw / obj_munit4b.cop)
            ' Condenser figure is the evaporator's magnitude plus the electric input.
            obj_munit4b.kw = Math.Abs(obj_munit4a.kw) + obj_munit4b.e_kw

          Else
            obj_munit4a.kw = 0
            obj_munit4b.e_kw = 0
            obj_munit4b.kw = 0
          End If

          lbl_unit4_condensor.Text = Math.Round(obj_munit4b.kw, 1) & " Kw"
          lbl_unit4_verdamper.Text = Math.Round(obj_munit4a.kw, 1) & " Kw"

          lbl_unit4_e_input.Text = "< E_Input : " & Math.Round(obj_munit4b.e_kw, 1) & " Kw"


          With obj_munit4b
            If obj_munit3b.temp > obj_munit4a.temp Then
              ' 4b starts from the evaporator outlet 4a's temperature plus condenser heat /
              ' qm_toev.
              .temp = obj_munit4a.temp + obj_munit4b.kw / qm_toev   'uitkomst temp na verwarming.
            Else
              .temp = obj_munit3b.temp
            End If
            .abs_vocht = obj_munit4a.abs_vocht
            .luchtdruk = obj_munit4a.luchtdruk
            .ntb = 0
            .rel_vocht = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          With obj_munit4b
            If .rel_vocht > 1 Then
              .abs_vocht = 0
              .rel_vocht = 1
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End If
          End With

        Case 6   'obj_munit4b gelijk stellen aan obj_munit3b
          With obj_munit4b
            ' Copy of 3b into 4b.
            .temp = obj_munit3b.temp
            .rel_vocht = obj_munit3b.rel_vocht
            .abs_vocht = obj_munit3b.abs_vocht
            .enthalpie = obj_munit3b.enthalpie
            .luchtdruk = obj_munit3b.luchtdruk
          End With
      End Select
    End If

    ' Serial stage 5 acts on 4b to give 5b.
    If Cbo_wtw_k.SelectedIndex <> 6 And Cbo_wtw_k.SelectedIndex <> 7 And Cbo_wtw_k.SelectedIndex <> 8 Then
      Select Case Cbo_unit5.SelectedIndex
        Case 0, 1            'verwarm obj_munit5b
          ' 5a's rel_vocht is cleared for the options that do not use point 5a, including option
          ' 6.
          obj_munit5a.rel_vocht = 0

          With obj_munit5b
            .abs_vocht = obj_munit4b.abs_vocht
            'versterk verwarmig met eke schakelt + of - .waarde 
            .temp = obj_munit4b.temp + obj_munit5b.waarde
            .luchtdruk = obj_munit4b.luchtdruk
            .ntb = 0
            .rel_vocht = 0

            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

            If .rel_vocht > 1 Then
              .abs_vocht = 0
              .rel_vocht = 1
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End If
          End With

        Case 2   'bevochtigen
          obj_munit5a.rel_vocht = 0

          With obj_munit5b
            .temp = obj_munit4b.temp
            ' Adds waarde g/kg to 4b's moisture at constant temperature.
            .abs_vocht = obj_munit4b.abs_vocht + obj_munit5b.waarde
            .luchtdruk = obj_munit4b.luchtdruk
            .ntb = 0
            .rel_vocht = 0

            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          If obj_munit5b.rel_vocht > 1 Then
            obj_munit5b.abs_vocht = 0
            obj_munit5b.rel_vocht = 1
            obj_munit5b.ntb = 0
            obj_munit5b.berekening(obj_munit5b.luchtdruk, obj_munit5b.temp, obj_munit5b.rel_vocht, obj_munit5b.abs_vocht, obj_munit5b.ntb, obj_munit5b.enthalpie)
          End If

        Case 3
          obj_munit5a.rel_vocht = 0

          With obj_munit4b
            .rel_vocht = 0
            .ntb = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            ' 4b's dew point limits how low 5b may go.
            .dauwpunt = dp
          End With

          dauwpunt_aanvoerlucht = dp

          With obj_munit5b
            .temp = obj_munit4b.temp
            .abs_vocht = obj_munit4b.abs_vocht + obj_munit5b.waarde
            .luchtdruk = obj_munit4b.luchtdruk
            .ntb = 0
            .rel_vocht = 0

            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          If obj_munit5b.temp > 0 Then
            If obj_munit5b.waarde > 0 And obj_munit4b.rel_vocht < 1 Then
              ' Constant-enthalpy temperature from 4b's enthalpy and 5b's moisture.
              unit_5_nieuw_temp = (obj_munit4b.enthalpie - obj_munit5b.abs_vocht / 1000 * 2500.6) / (1.006 + obj_munit5b.abs_vocht / 1000 * 1.864)

              If unit_5_nieuw_temp > 0 Then
                obj_munit5b.temp = unit_5_nieuw_temp
              Else
                obj_munit5b.temp = 0
              End If
              With obj_munit5b
                .ntb = 0
                .rel_vocht = 0
                .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
              End With
            Else
              obj_munit5b.temp = obj_munit4b.temp
            End If
          End If

          If obj_munit5b.rel_vocht > 1 Then
            obj_munit5b.abs_vocht = 0
            obj_munit5b.rel_vocht = 1
            obj_munit5b.ntb = 0
            obj_munit5b.berekening(obj_munit5b.luchtdruk, obj_munit5b.temp, obj_munit5b.rel_vocht, obj_munit5b.abs_vocht, obj_munit5b.ntb, obj_munit5b.enthalpie)
          End If

          ' Saturated at 4b's dew point if 5b dropped below it.
          If obj_munit5b.temp < dauwpunt_aanvoerlucht Then

            obj_munit5b.temp = dauwpunt_aanvoerlucht
            obj_munit5b.abs_vocht = 0
            obj_munit5b.rel_vocht = 1
            obj_munit5b.ntb = 0
            obj_munit5b.berekening(obj_munit5b.luchtdruk, obj_munit5b.temp, obj_munit5b.rel_vocht, obj_munit5b.abs_vocht, obj_munit5b.ntb, obj_munit5b.enthalpie)

          End If

        Case 4               'de kachel

          obj_munit5a.rel_vocht = 0

          With obj_munit5b
            .temp = obj_munit4b.temp
            .rel_vocht = obj_munit4b.rel_vocht
            .abs_vocht = obj_munit4b.abs_vocht
            .enthalpie = obj_munit4b.enthalpie
            ' Pressure offset on a copy of 4b.
            .luchtdruk = obj_munit4b.luchtdruk + obj_munit5b.waarde
            .ntb = 0
            .rel_vocht = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

            If .rel_vocht > 1 Then
              .abs_vocht = 0
              .rel_vocht = 1
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End If
          End With

        Case 5

          With obj_munit5a
            .abs_vocht = obj_munit4b.abs_vocht
            .luchtdruk = obj_munit4b.luchtdruk
            .ntb = 0
            .rel_vocht = 0


            ' Evaporator outlet 5a at its existing temperature with 4b's moisture.
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)

            If .rel_vocht > 1 Then
              .abs_vocht = 0
              .rel_vocht = 1
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End If
          End With

          If obj_munit4b.temp > obj_munit5a.temp Then
            obj_munit5a.kw = qm_toev * (obj_munit5a.enthalpie - obj_munit4b.enthalpie)
            obj_munit5b.e_kw = Math.Abs(obj_munit5a.kw / obj_munit5b.cop)
            ' Condenser figure is |duty| plus the electric input, zero when 4b is not warmer than
            ' 5a.
            obj_munit5b.kw = Math.Abs(obj_munit5a.kw) + obj_munit5b.e_kw

          Else
            obj_munit5a.kw = 0
            obj_munit5b.e_kw = 0
            obj_munit5b.kw = 0
          End If

          lbl_unit5_condensor.Text = Math.Round(obj_munit5b.kw, 1) & " Kw"
          lbl_unit5_verdamper.Text = Math.Round(obj_munit5a.kw, 1) & " Kw"

          lbl_unit5_e_input.Text = "< E_Input : " & Math.Round(obj_munit5b.e_kw, 1) & " Kw"


          With obj_munit5b
            If obj_munit4b.temp > obj_munit5a.temp Then
              ' 5b starts from 5a's temperature plus condenser heat / qm_toev.
              .temp = obj_munit5a.temp + obj_munit5b.kw / qm_toev   'uitkomst temp na verwarming.
            Else
              .temp = obj_munit4b.temp
            End If
            .abs_vocht = obj_munit5a.abs_vocht
            .luchtdruk = obj_munit5a.luchtdruk
            .ntb = 0
            .rel_vocht = 0
            .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
          End With

          With obj_munit5b
            If .rel_vocht > 1 Then
              .abs_vocht = 0
              .rel_vocht = 1
              .ntb = 0
              .berekening(.luchtdruk, .temp, .rel_vocht, .abs_vocht, .ntb, .enthalpie)
            End If
          End With

        Case 6   'obj_munit5b gelijk stellen aan obj_munit4b
          obj_munit5a.rel_vocht = 0

          With obj_munit5b
            ' Copy of 4b into 5b.
            .temp = obj_munit4b.temp
            .rel_vocht = obj_munit4b.rel_vocht
            .abs_vocht = obj_munit4b.abs_vocht
            .enthalpie = obj_munit4b.enthalpie
            .luchtdruk = obj_munit4b.luchtdruk
          End With

      End Select
    End If

    'koppel obj_munit8 aan obj_munit7b
    If Cbo_wtw_k.SelectedIndex <> 8 Then
      ' Except in layout 8, which computes 8 itself, point 8 mirrors 7b's temperature, humidity,
      ' moisture and enthalpy. Pressure is not copied.
      obj_munit8.temp = obj_munit7b.temp
      obj_munit8.rel_vocht = obj_munit7b.rel_vocht
      obj_munit8.abs_vocht = obj_munit7b.abs_vocht
      obj_munit8.enthalpie = obj_munit7b.enthalpie
    End If

    ' Temperatures are shown to 1 decimal, moisture to 1, enthalpy to 2 and pressure to whole
    ' units. Math.Round rounds midpoints to even by default.
    Lbl_UNIT1a_T.Text = Math.Round(obj_munit1a.temp, 1) & " 'C"
    ' rel_vocht is a fraction, rounded to 3 decimals before × 100, so 0.4567 shows as about 45.7
    ' %.
    Lbl_UNIT1a_rv.Text = Math.Round(obj_munit1a.rel_vocht, 3) * 100 & " %"
    Lbl_UNIT1a_abs.Text = Math.Round(obj_munit1a.abs_vocht, 1) & " g/kg"
    Lbl_UNIT1a_ekj.Text = Math.Round(obj_munit1a.enthalpie, 2) & " kJ"
    Lbl_UNIT1a_ld.Text = Math.Round(obj_munit1a.luchtdruk, 0) & " mB"

    ' 1b has no pressure label.
    Lbl_UNIT1b_T.Text = Math.Round(obj_munit1b.temp, 1) & " 'C"
    Lbl_UNIT1b_rv.Text = Math.Round(obj_munit1b.rel_vocht, 3) * 100 & " %"
    Lbl_UNIT1b_abs.Text = Math.Round(obj_munit1b.abs_vocht, 1) & " g/kg"
    Lbl_UNIT1b_ekj.Text = Math.Round(obj_munit1b.enthalpie, 2) & " kJ"

    Lbl_UNIT2a_T.Text = Math.Round(obj_munit2a.temp, 1) & " 'C"
    Lbl_UNIT2a_rv.Text = Math.Round(obj_munit2a.rel_vocht, 3) * 100 & " %"
    Lbl_UNIT2a_abs.Text = Math.Round(obj_munit2a.abs_vocht, 1) & " g/kg"
    Lbl_UNIT2a_ekj.Text = Math.Round(obj_munit2a.enthalpie, 2) & " kJ"
    Lbl_UNIT2a_ld.Text = Math.Round(obj_munit2a.luchtdruk, 0) & " mB"

    Lbl_UNIT2b_T.Text = Math.Round(obj_munit2b.temp, 1) & " 'C"
    Lbl_UNIT2b_rv.Text = Math.Round(obj_munit2b.rel_vocht, 3) * 100 & " %"
    Lbl_UNIT2b_abs.Text = Math.Round(obj_munit2b.abs_vocht, 1) & " g/kg"
    Lbl_UNIT2b_ekj.Text = Math.Round(obj_munit2b.enthalpie, 2) & " kJ"
    Lbl_UNIT2b_ld.Text = Math.Round(obj_munit2b.luchtdruk, 0) & " mB"

    Lbl_UNIT3_T.Text = Math.Round(obj_munit3b.temp, 1) & " 'C"
    Lbl_UNIT3_rv.Text = Math.Round(obj_munit3b.rel_vocht, 3) * 100 & " %"
    Lbl_UNIT3_abs.Text = Math.Round(obj_munit3b.abs_vocht, 1) & " g/kg"
    Lbl_UNIT3_ekj.Text = Math.Round(obj_munit3b.enthalpie, 2) & " kJ"
    Lbl_UNIT3_ld.Text = Math.Round(obj_munit3b.luchtdruk, 0) & " mB"

    Lbl_UNIT4_T.Text = Math.Round(obj_munit4b.temp, 1) & " 'C"
    Lbl_UNIT4_rv.Text = Math.Round(obj_munit4b.rel_vocht, 3) * 100 & " %"
    Lbl_UNIT4_abs.Text = Math.Round(obj_munit4b.abs_vocht, 1) & " g/kg"
    Lbl_UNIT4_ekj.Text = Math.Round(obj_munit4b.enthalpie, 2) & " kJ"
    Lbl_UNIT4_ld.Text = Math.Round(obj_munit4b.luchtdruk, 0) & " mB"

    Lbl_UNIT5_T.Text = Math.Round(obj_munit5b.temp, 1) & " 'C"
    Lbl_UNIT5_rv.Text = Math.Round(obj_munit5b.rel_vocht, 3) * 100 & " %"
    Lbl_UNIT5_abs.Text = Math.Round(obj_munit5b.abs_vocht, 1) & " g/kg"
    Lbl_UNIT5_ekj.Text = Math.Round(obj_munit5b.enthalpie, 2) & " kJ"
    Lbl_UNIT5_ld.Text = Math.Round(obj_munit5b.luchtdruk, 0) & " mB"

    Lbl_UNIT6a_T.Text = Math.Round(obj_munit6a.temp, 1) & " 'C"
    ' Points 6a to 8 round rel_vocht to 2 decimals, so 0.4567 shows as 46 %.
    Lbl_UNIT6a_rv.Text = Math.Round(obj_munit6a.rel_vocht, 2) * 100 & " %"
    Lbl_UNIT6a_abs.Text = Math.Round(obj_munit6a.abs_vocht, 1) & " g/kg"
    Lbl_UNIT6a_ekj.Text = Math.Round(obj_munit6a.enthalpie, 2) & " kJ"
    Lbl_UNIT6a_ld.Text = Math.Round(obj_munit6a.luchtdruk, 0) & " mB"

    Lbl_UNIT6b_T.Text = Math.Round(obj_munit6b.temp, 1) & " 'C"
    Lbl_UNIT6b_rv.Text = Math.Round(obj_munit6b.rel_vocht, 2) * 100 & " %"
    Lbl_UNIT6b_abs.Text = Math.Round(obj_munit6b.abs_vocht, 1) & " g/kg"
    Lbl_UNIT6b_ekj.Text = Math.Round(obj_munit6b.enthalpie, 2) & " kJ"
    Lbl_UNIT6b_ld.Text = Math.Round(obj_munit6b.luchtdruk, 0) & " mB"

    Lbl_UNIT7a_T.Text = Math.Round(obj_munit7a.temp, 1) & " 'C"
    Lbl_UNIT7a_rv.Text = Math.Round(obj_munit7a.rel_vocht, 2) * 100 & " %"
    Lbl_UNIT7a_abs.Text = Math.Round(obj_munit7a.abs_vocht, 1) & " g/kg"
    Lbl_UNIT7a_ekj.Text = Math.Round(obj_munit7a.enthalpie, 2) & " kJ"
    Lbl_UNIT7a_ld.Text = Math.Round(obj_munit7a.luchtdruk, 0) & " mB"

    Lbl_UNIT7b_T.Text = Math.Round(obj_munit7b.temp, 1) & " 'C"
    Lbl_UNIT7b_rv.Text = Math.Round(obj_munit7b.rel_vocht, 2) * 100 & " %"
    Lbl_UNIT7b_abs.Text = Math.Round(obj_munit7b.abs_vocht, 1) & " g/kg"
    ' Neither 7b nor 8 has a pressure label.
    Lbl_UNIT7b_ekj.Text = Math.Round(obj_munit7b.enthalpie, 2) & " kJ"

    Lbl_UNIT8_T.Text = Math.Round(obj_munit8.temp, 1) & " 'C"
    Lbl_UNIT8_rv.Text = Math.Round(obj_munit8.rel_vocht, 2) * 100 & " %"
    Lbl_UNIT8_abs.Text = Math.Round(obj_munit8.abs_vocht, 1) & " g/kg"
    Lbl_UNIT8_ekj.Text = Math.Round(obj_munit8.enthalpie, 2) & " kJ"

    'Toon of de toevoerlucht gekoeld of verwarmd wordt.

    Select Case Cbo_wtw_k.SelectedIndex          'Select de werking van het compleet wwt (1)wtw 2)wtw_verwarmd 3)condensor 4)ekb

      ' The two pictures swap between mkoelen and mverwarmen. Indexes 1, 3, 6, 7 and 8 leave them
      ' as they were.
      Case 0, 2             'wwt en wtw verwarmd
        ' 2b at or above 6a puts mkoelen on pbx_munit2 and mverwarmen on pbx_munit7. For example,
        ' 2b 22 °C against 6a 20 °C matches this branch.
        If obj_munit2b.temp >= obj_munit6a.temp Then
          pbx_munit2.Image = mkoelen.Image
          pbx_munit7.Image = mverwarmen.Image

        Else
          pbx_munit2.Image = mverwarmen.Image
          pbx_munit7.Image = mkoelen.Image
        End If
      Case 4                    'warmtepomp
        ' Layout 4 always shows mverwarmen on the supply side and mkoelen on the extract side,
        ' whatever the temperatures.
        pbx_munit2.Image = mverwarmen.Image
        pbx_munit7.Image = mkoelen.Image

      Case 5
        ' Layout 5 compares the exchanger outlet 2a, not 2b, with 6a.
        If obj_munit2a.temp >= obj_munit6a.temp Then
          pbx_munit2.Image = mkoelen.Image
          pbx_munit7.Image = mverwarmen.Image
        Else
          pbx_munit2.Image = mverwarmen.Image
          pbx_munit7.Image = mkoelen.Image
        End If
    End Select

  End Sub

End Class
