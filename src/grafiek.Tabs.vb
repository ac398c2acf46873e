' Event handlers and redraw routines for the ZedGraph chart Zg1 on the grafiek form. Most redraws
' follow one sequence: replace the GraphPane, call CreateGraph and SetSize, empty list_5 to
' list_100, call grafiek_data, clear GraphObjList, re-add each overlay family whose checkbox is
' ticked, and finish with herstel_lijnen, which puts the numbered point labels and arrows back
' from tabellen. Shared form state ties the handlers together. punt_teller counts the points
' stored in tabellen, and the startflag fields make some handlers skip the first change event of
' their control. Timer_zg1 polls flag_verwijder_row and flag_load_vul_nieuw_punt to redraw after
' rows are removed or points are added.
Imports ZedGraph

Partial Public Class grafiek
    Inherits System.Windows.Forms.Form

#Region " Functions "

    ''' <summary>
    ''' Delegates to ververs_lijnen_10, which ignores its own first call. line_20 handles this
    ''' differently: its handler tests the flag instead.
    ''' </summary>
    Private Sub line_10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles line_10.CheckedChanged

        ververs_lijnen_10()
    End Sub


    Public Sub ververs_lijnen_10()

        ' The flag is false on the first call, so that call only sets it at the end and redraws
        ' nothing. Every later call does the full rebuild.
        If startflag_lijnen_10 = True Then

            ' ververs grafiek (herstel raster)
            Zg1.GraphPane = New GraphPane()
            ' A new GraphPane has none of the old pane's curves, objects or axis settings. It goes
            ' through CreateGraph and SetSize before any data is drawn on it.
            CreateGraph(Zg1)
            SetSize()
            ' Let ZedGraph know the data has changed.
            Zg1.IsShowPointValues = True


            ' Trace(S) leegmaken
            list_5.Clear()
            list_10.Clear()
            list_15.Clear()
            list_20.Clear()
            list_25.Clear()
            list_30.Clear()
            list_35.Clear()
            list_40.Clear()
            list_45.Clear()
            list_50.Clear()
            list_55.Clear()
            list_60.Clear()
            list_65.Clear()
            list_70.Clear()
            list_75.Clear()
            list_80.Clear()
            list_85.Clear()
            list_90.Clear()
            list_95.Clear()
            list_100.Clear()

            ' Grafiek tekenen
            grafiek_data()

            ' Rasteroutput Tonen
            Zg1.Show()

            ' Lijnen verwijderen
            Zg1.GraphPane.GraphObjList.Clear()

            ' Lijnen plaatsen
            If chk_Enthalpie.Checked = True Then lijnen_enthalpie()
            If Chk_Soortelijke_massa.Checked = True Then lijnen_soortelijke_massa()
            If chk_wet_bulb.Checked = True Then lijnen_wet_bulb()
            If Chk_dampdruk.Checked = True Then lijnen_dampdruk()
            ' The GraphObjList.Clear above also removed the point labels and arrows.
            ' herstel_lijnen runs after the overlay families so they are added back on top.
            herstel_lijnen()
            Zg1.Refresh()

        End If

        ' This is set after the If, so the rebuild takes effect from the second call onward.
        startflag_lijnen_10 = True

    End Sub

    Private Sub line_20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles line_20.CheckedChanged

        ' Uses the same first-call skip as line_10, but tests it here. ververs_lijnen_20 therefore
        ' always rebuilds when called directly, as Timer_zg1_Tick does.
        If startflag_lijnen_20 = True Then ververs_lijnen_20()
        startflag_lijnen_20 = True

    End Sub

    ''' <summary>
    ''' Same rebuild sequence as ververs_lijnen_10, without any start flag.
    ''' </summary>
    Public Sub ververs_lijnen_20()

        ' ververs grafiek (herstel raster)
        Zg1.GraphPane = New GraphPane()
        CreateGraph(Zg1)
        SetSize()
        ' Let ZedGraph know the data has changed.
        Zg1.IsShowPointValues = True


        ' Trace(S) leegmaken
        list_5.Clear()
        list_10.Clear()
        list_15.Clear()
        list_20.Clear()
        list_25.Clear()
        list_30.Clear()
        list_35.Clear()
        list_40.Clear()
        list_45.Clear()
        list_50.Clear()
        list_55.Clear()
        list_60.Clear()
        list_65.Clear()
        list_70.Clear()
        list_75.Clear()
        list_80.Clear()
        list_85.Clear()
        list_90.Clear()
        list_95.Clear()
        list_100.Clear()

        ' Grafiek tekenen
        grafiek_data()

        ' Rasteroutput Tonen
        Zg1.Show()

        ' Lijnen verwijderen
        Zg1.GraphPane.GraphObjList.Clear()

        ' Lijnen plaatsen
        If chk_Enthalpie.Checked = True Then lijnen_enthalpie()
        If Chk_Soortelijke_massa.Checked = True Then lijnen_soortelijke_massa()
        If chk_wet_bulb.Checked = True Then lijnen_wet_bulb()
        If Chk_dampdruk.Checked = True Then lijnen_dampdruk()
        herstel_lijnen()
        Zg1.Refresh()

    End Sub

    Private Sub hsb_druk_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsb_druk.Scroll

        ' Bereken luchtdruk aan de hand van hoogte
        hoogte = hsb_druk.Value
        ' Pressure in mBar falls linearly with hoogte and is rounded to whole mBar. For example,
        ' hoogte 96 gives 1013 - 10 = 1003, and ld then becomes 100.3.
        Luchtdruk = Math.Round(1013 - (hoogte / 9.6), 0)
        ld = Luchtdruk / 10

        ' The existing pane is kept rather than replaced, so only its title text changes here. The
        ' label below shows the same text without the chart prefix.
        Zg1.GraphPane.Title.Text = "Mollier Diagram " & Luchtdruk & " mBar" & str_hoogte & hoogte & " Meter "
        Lbl_air_pressure.Text = Luchtdruk & " mBar" & str_hoogte & hoogte & " Meter "

        ' Grafiek tekenen
        Zg1.GraphPane.GraphObjList.Clear()

        ' Ververs tabellen
        list_5.Clear()
        list_10.Clear()
        list_15.Clear()
        list_20.Clear()
        list_25.Clear()
        list_30.Clear()
        list_35.Clear()
        list_40.Clear()
        list_45.Clear()
        list_50.Clear()
        list_55.Clear()
        list_60.Clear()
        list_65.Clear()
        list_70.Clear()
        list_75.Clear()
        list_80.Clear()
        list_85.Clear()
        list_90.Clear()
        list_95.Clear()
        list_100.Clear()
        ' verwijder_lijnen resets punt_teller and rebuilds tabellen, so moving the altitude slider
        ' discards all measurement points. The ticked overlay lines are added back, but
        ' herstel_lijnen is not called.
        verwijder_lijnen()

        ' grafiek_data runs on the existing pane after the overlays were re-added, and Refresh
        ' then repaints everything.
        grafiek_data()
        Zg1.Refresh()

    End Sub
    ''' <summary>
    ''' Full rebuild used by the four line width radio buttons once they have set lijn_dikte. It
    ''' repeats the sequence of ververs_grafiek.
    ''' </summary>
    Sub lijnen_dikte()

        ' ververs grafiek (herstel raster)
        Zg1.GraphPane = New GraphPane()
        CreateGraph(Zg1)
        SetSize()
        ' Let ZedGraph know the data has changed.
        Zg1.IsShowPointValues = True


        ' Trace(S) leegmaken
        list_5.Clear()
        list_10.Clear()
        list_15.Clear()
        list_20.Clear()
        list_25.Clear()
        list_30.Clear()
        list_35.Clear()
        list_40.Clear()
        list_45.Clear()
        list_50.Clear()
        list_55.Clear()
        list_60.Clear()
        list_65.Clear()
        list_70.Clear()
        list_75.Clear()
        list_80.Clear()
        list_85.Clear()
        list_90.Clear()
        list_95.Clear()
        list_100.Clear()

        ' Grafiek tekenen
        grafiek_data()

        ' Rasteroutput Tonen
        Zg1.Show()

        ' Lijnen verwijderen
        Zg1.GraphPane.GraphObjList.Clear()

        ' Lijnen plaatsen
        If chk_Enthalpie.Checked = True Then lijnen_enthalpie()
        If Chk_Soortelijke_massa.Checked = True Then lijnen_soortelijke_massa()
        If chk_wet_bulb.Checked = True Then lijnen_wet_bulb()
        If Chk_dampdruk.Checked = True Then lijnen_dampdruk()
        herstel_lijnen()
        Zg1.Refresh()

    End Sub

    ''' <summary>
    ''' Switches both major grids on and nothing here turns them off.
    ''' </summary>
    Private Sub rbtn_1_raster_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Zg1.GraphPane.XAxis.MajorGrid.IsVisible = True
        Zg1.GraphPane.YAxis.MajorGrid.IsVisible = True

    End Sub
    ''' <summary>
    ''' Switches both minor grids on and nothing here turns them off.
    ''' </summary>
    Private Sub rbtn_2_raster_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Zg1.GraphPane.XAxis.MinorGrid.IsVisible = True
        Zg1.GraphPane.YAxis.MinorGrid.IsVisible = True

    End Sub

    ''' <summary>
    ''' The four grid checkboxes act only on the GraphPane that is current at that moment. Refresh
    ''' makes the change visible straight away.
    ''' </summary>
    Private Sub Chkb_X_minor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkb_X_minor.CheckedChanged

        If Chkb_X_minor.Checked = True Then
            Zg1.GraphPane.XAxis.MinorGrid.IsVisible = True

        Else
            Zg1.GraphPane.XAxis.MinorGrid.IsVisible = False
        End If

        Zg1.Refresh()

    End Sub
    Private Sub Chkb_X_Major_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkb_X_Major.CheckedChanged

        If Chkb_X_Major.Checked = True Then
            Zg1.GraphPane.XAxis.MajorGrid.IsVisible = True

        Else
            Zg1.GraphPane.XAxis.MajorGrid.IsVisible = False
        End If

        Zg1.Refresh()


    End Sub
    Private Sub Chkb_Y_minor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkb_Y_minor.CheckedChanged

        If Chkb_Y_minor.Checked = True Then
            Zg1.GraphPane.YAxis.MinorGrid.IsVisible = True

        Else
            Zg1.GraphPane.YAxis.MinorGrid.IsVisible = False
        End If

        Zg1.Refresh()


    End Sub
    Private Sub Chkb_Y_Major_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkb_Y_Major.CheckedChanged

        If Chkb_Y_Major.Checked = True Then
            Zg1.GraphPane.YAxis.MajorGrid.IsVisible = True
        Else
            Zg1.GraphPane.YAxis.MajorGrid.IsVisible = False
        End If

        Zg1.Refresh()

    End Sub

    ''' <summary>
    ''' Wipes every overlay object and every measurement point. punt_teller goes to 0, and entries 0
    ''' to 100 of tabellen become new Cls_tabel objects. After that, herstel_lijnen draws nothing
    ''' until points are added again. The ticked overlay families are then put back.
    ''' </summary>
    Public Sub verwijder_lijnen()

        ' lijnen, punten en textboxen wissen
        Zg1.GraphPane.GraphObjList.Clear()
        Zg1.Refresh()
        Zg1.Show()


        ' Resetting the counter before tabellen keeps any later herstel_lijnen loop from reading
        ' the replaced entries.
        punt_teller = 0
        For x = 0 To 100
            tabellen(x) = New Cls_tabel()
        Next


        ' Lijnen plaatsen
        If chk_Enthalpie.Checked = True Then lijnen_enthalpie()
        If Chk_Soortelijke_massa.Checked = True Then lijnen_soortelijke_massa()
        If chk_wet_bulb.Checked = True Then lijnen_wet_bulb()
        If Chk_dampdruk.Checked = True Then lijnen_dampdruk()
        Zg1.Refresh()

    End Sub

    ''' <summary>
    ''' Draws points 1 to punt_teller from the X_pos and Y_pos values in tabellen. Odd points get a
    ''' bold label offset left by offset_x and tilted 45 degrees. Even points get one offset right
    ''' and tilted -45 degrees, plus an arrow from the previous point, so points are joined in
    ''' pairs. Example with punt_teller = 3: label 1 goes left, label 2 goes right with an arrow
    ''' from 1 to 2, and label 3 goes left with no arrow from 2.
    ''' </summary>
    Public Sub herstel_lijnen()

        For x As Integer = 1 To punt_teller

            ' Cleared on every pass. The label ends up empty whenever at least one point exists,
            ' and is left untouched when punt_teller is 0.
            Lbl_status.Text = ""

            ' Only numbers 1 to 30 are listed, so a point above 30 gets no label or arrow. The
            ' arrow for an even x reads tabellen(x - 1), which is always the odd point just
            ' labelled.
            Select Case x
                Case 1, 3, 5, 7, 9, 11, 13, 15, 17, 19, 21, 23, 25, 27, 29

                    str_pt = x.ToString
                    tekst(x) = New TextObj(str_pt, (tabellen(x).X_pos) - offset_x, (tabellen(x).Y_pos))
                    tekst(x).FontSpec.Angle = 45
                    tekst(x).FontSpec.IsBold = True
                    Zg1.GraphPane.GraphObjList.Add(tekst(x))

                Case 2, 4, 6, 8, 10, 12, 14, 16, 18, 20, 22, 24, 26, 28, 30

                    str_pt = x.ToString
                    tekst(x) = New TextObj(str_pt, (tabellen(x).X_pos) + offset_x, (tabellen(x).Y_pos))
                    tekst(x).FontSpec.Angle = -45
                    tekst(x).FontSpec.IsBold = True
                    Zg1.GraphPane.GraphObjList.Add(tekst(x))

                    ' The arrow runs from the previous point to this one with arrowhead size 10.
                    ' The label offsets are not applied, so it joins the exact point positions.
                    pijl(x) = New ArrowObj(Color.Black, 10, tabellen((x - 1)).X_pos, tabellen((x - 1)).Y_pos, tabellen((x)).X_pos, tabellen(x).Y_pos)
                    Zg1.GraphPane.GraphObjList.Add(pijl(x))

            End Select

        Next

        Zg1.Refresh()
        Zg1.Show()

    End Sub

    ''' <summary>
    ''' Polls two flags that are set outside this file. Each flag triggers its redraw once and is
    ''' then cleared, so later ticks do nothing until it is set again.
    ''' </summary>
    Private Sub Timer_zg1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_zg1.Tick

        ' rastergrafiek verversen na het verwijderden van een rij.
        If flag_verwijder_row = True Then
            ververs_grafiek()
            Zg1.Refresh()
            Zg1.Show()
            ververs_grafiek()
            Zg1.Refresh()
            Zg1.Show()
            flag_verwijder_row = False
        End If

        ' rastergrafiek verversen na het plaatsen van een nieuw punt.
        If flag_load_vul_nieuw_punt = True Then

            ' measurement point X and Y value
            Dim x As Integer = 0

            ' New points are drawn straight from Abs_vocht and Droge_bol rather than X_pos and
            ' Y_pos. They use the same odd and even layout as herstel_lijnen.
            Zg1.GraphPane.GraphObjList.Clear()
            grafiek_data()

            ' Plaats meet punten
            For x = 1 To punt_teller

                Select Case x
                    Case 1, 3, 5, 7, 9, 11, 13, 15, 17, 19, 21, 23, 25, 27, 29

                        str_pt = x.ToString
                        tekst(x) = New TextObj(str_pt, (tabellen(x).Abs_vocht) - offset_x, (tabellen(x).Droge_bol))
                        tekst(x).FontSpec.Angle = 45
                        tekst(x).FontSpec.IsBold = True
                        Zg1.GraphPane.GraphObjList.Add(tekst(x))

                    Case 2, 4, 6, 8, 10, 12, 14, 16, 18, 20, 22, 24, 26, 28, 30

                        str_pt = x.ToString
                        tekst(x) = New TextObj(str_pt, (tabellen(x).Abs_vocht) + offset_x, (tabellen(x).Droge_bol))
                        tekst(x).FontSpec.Angle = -45
                        tekst(x).FontSpec.IsBold = True
                        Zg1.GraphPane.GraphObjList.Add(tekst(x))

                        pijl(x) = New ArrowObj(Color.Black, 10, tabellen(x - 1).Abs_vocht, tabellen(x - 1).Droge_bol, tabellen(x).Abs_vocht, tabellen(x).Droge_bol)
                        Zg1.GraphPane.GraphObjList.Add(pijl(x))

                End Select

            Next

            Zg1.Refresh()
            Zg1.Show()

            ' The flag is cleared before ververs_lijnen_20. That call replaces the pane and draws
            ' the points again through herstel_lijnen, this time from X_pos and Y_pos.
            flag_load_vul_nieuw_punt = False

            ververs_lijnen_20()
            ververs_lijnen_20()


        End If

    End Sub

    ''' <summary>
    ''' Full rebuild like ververs_lijnen_20. The timer calls it after a row has been removed.
    ''' </summary>
    Public Sub ververs_grafiek()

        ' ververs grafiek (herstel raster)
        Zg1.GraphPane = New GraphPane()
        CreateGraph(Zg1)
        SetSize()
        ' Let ZedGraph know the data has changed.
        Zg1.IsShowPointValues = True


        ' Trace(S) leegmaken
        list_5.Clear()
        list_10.Clear()
        list_15.Clear()
        list_20.Clear()
        list_25.Clear()
        list_30.Clear()
        list_35.Clear()
        list_40.Clear()
        list_45.Clear()
        list_50.Clear()
        list_55.Clear()
        list_60.Clear()
        list_65.Clear()
        list_70.Clear()
        list_75.Clear()
        list_80.Clear()
        list_85.Clear()
        list_90.Clear()
        list_95.Clear()
        list_100.Clear()

        ' Grafiek tekenen
        grafiek_data()

        ' Rasteroutput Tonen
        Zg1.Show()

        ' Lijnen verwijderen
        Zg1.GraphPane.GraphObjList.Clear()

        ' Lijnen plaatsen
        If chk_Enthalpie.Checked = True Then lijnen_enthalpie()
        If Chk_Soortelijke_massa.Checked = True Then lijnen_soortelijke_massa()
        If chk_wet_bulb.Checked = True Then lijnen_wet_bulb()
        If Chk_dampdruk.Checked = True Then lijnen_dampdruk()
        herstel_lijnen()
        Zg1.Refresh()

    End Sub

    Private Sub btn_verwijder_lijnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_verwijder_lijnen.Click

        ' Removes all points and labels but keeps the ticked overlay families.
        verwijder_lijnen()

    End Sub

    Private Sub Rbtn_lw_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbtn_lw_1.CheckedChanged

        ' startflag_lijn_dikte is shared by all four width buttons, so only the first
        ' CheckedChanged among them is skipped. The handler does not test its own Checked state,
        ' so it also runs when this button is unchecked.
        If startflag_lijn_dikte = True Then
            lijn_dikte = 1
            lijnen_dikte()
        End If

        startflag_lijn_dikte = True


    End Sub

    Private Sub Rbtn_lw_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbtn_lw_2.CheckedChanged

        If startflag_lijn_dikte = True Then
            lijn_dikte = 2
            lijnen_dikte()
        End If

        startflag_lijn_dikte = True


    End Sub

    Private Sub Rbtn_lw_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbtn_lw_3.CheckedChanged

        If startflag_lijn_dikte = True Then
            lijn_dikte = 3
            lijnen_dikte()
        End If

        startflag_lijn_dikte = True

    End Sub

    Private Sub Rbtn_lw_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbtn_lw_4.CheckedChanged

        If startflag_lijn_dikte = True Then
            lijn_dikte = 4
            lijnen_dikte()
        End If

        startflag_lijn_dikte = True


    End Sub

    ''' <summary>
    ''' Clearing GraphObjList removes every overlay family and the point labels together. Each
    ''' checkbox handler therefore re-adds whichever families are still ticked and ends with
    ''' herstel_lijnen.
    ''' </summary>
    Private Sub chk_Enthalpie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Enthalpie.CheckedChanged

        If chk_Enthalpie.Checked = True Then


            ' Rasteroutput Tonen
            Zg1.Show()

            ' Lijnen verwijderen
            Zg1.GraphPane.GraphObjList.Clear()

            lijnen_enthalpie()

            If Chk_Soortelijke_massa.Checked = True Then
                lijnen_soortelijke_massa()
            End If

            If chk_wet_bulb.Checked = True Then
                lijnen_wet_bulb()
            End If

            Zg1.Refresh()
        Else

            ' Rasteroutput Tonen
            Zg1.Show()

            ' Lijnen verwijderen
            Zg1.GraphPane.GraphObjList.Clear()

            Zg1.Refresh()

        End If

        ' Both branches fall through to here. The other ticked families are added again whatever
        ' chk_Enthalpie is now set to.
        If Chk_Soortelijke_massa.Checked = True Then lijnen_soortelijke_massa()
        If chk_wet_bulb.Checked = True Then lijnen_wet_bulb()
        If Chk_dampdruk.Checked = True Then lijnen_dampdruk()

        herstel_lijnen()

    End Sub

    ''' <summary>
    ''' Same pattern as chk_Enthalpie_CheckedChanged: clear the overlays, add this family if it is
    ''' ticked, then re-add the others and the point labels.
    ''' </summary>
    Private Sub Chk_Soortelijke_massa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Soortelijke_massa.CheckedChanged

        If Chk_Soortelijke_massa.Checked = True Then

            ' Rasteroutput Tonen
            Zg1.Show()

            ' Lijnen verwijderen
            Zg1.GraphPane.GraphObjList.Clear()

            lijnen_soortelijke_massa()
            Zg1.Refresh()

        Else


            ' Rasteroutput Tonen
            Zg1.Show()

            ' Lijnen verwijderen
            Zg1.GraphPane.GraphObjList.Clear()

            Zg1.Refresh()


        End If

        If chk_Enthalpie.Checked = True Then lijnen_enthalpie()
        If chk_wet_bulb.Checked = True Then lijnen_wet_bulb()
        If Chk_dampdruk.Checked = True Then lijnen_dampdruk()

        herstel_lijnen()

    End Sub

    ''' <summary>
    ''' Wet bulb lines follow the same clear-and-re-add order as the other overlay checkboxes.
    ''' </summary>
    Private Sub chk_wet_bulb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_wet_bulb.CheckedChanged

        If chk_wet_bulb.Checked = True Then

            ' Rasteroutput Tonen
            Zg1.Show()

            ' Lijnen verwijderen
            Zg1.GraphPane.GraphObjList.Clear()

            lijnen_wet_bulb()

            If chk_Enthalpie.Checked = True Then lijnen_enthalpie()
            If Chk_Soortelijke_massa.Checked = True Then lijnen_soortelijke_massa()

            Zg1.Refresh()

        Else


            ' Rasteroutput Tonen
            Zg1.Show()

            ' Lijnen verwijderen
            Zg1.GraphPane.GraphObjList.Clear()

            Zg1.Refresh()

        End If

        If chk_Enthalpie.Checked = True Then lijnen_enthalpie()
        If Chk_Soortelijke_massa.Checked = True Then lijnen_soortelijke_massa()
        If Chk_dampdruk.Checked = True Then lijnen_dampdruk()

        herstel_lijnen()

    End Sub

    ''' <summary>
    ''' When unticked, the vapour pressure lines simply stay out. The other ticked families and the
    ''' point labels come back after the branch.
    ''' </summary>
    Private Sub Chk_dampdruk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dampdruk.CheckedChanged

        If Chk_dampdruk.Checked = True Then

            ' Rasteroutput Tonen
            Zg1.Show()

            ' Lijnen verwijderen
            Zg1.GraphPane.GraphObjList.Clear()

            lijnen_dampdruk()
            If chk_Enthalpie.Checked = True Then lijnen_enthalpie()
            If Chk_Soortelijke_massa.Checked = True Then lijnen_soortelijke_massa()
            If chk_wet_bulb.Checked = True Then lijnen_wet_bulb()

            Zg1.Refresh()

        Else

            ' Rasteroutput Tonen
            Zg1.Show()

            ' Lijnen verwijderen
            Zg1.GraphPane.GraphObjList.Clear()

            Zg1.Refresh()

        End If

        If chk_Enthalpie.Checked = True Then lijnen_enthalpie()
        If Chk_Soortelijke_massa.Checked = True Then lijnen_soortelijke_massa()
        If chk_wet_bulb.Checked = True Then lijnen_wet_bulb()

        herstel_lijnen()

    End Sub

#End Region

End Class
