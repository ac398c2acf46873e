' Fills the series lists behind the chart Zg1 for the chart kind held in grafiek_keuze. Each of
' six cases first fixes the X and Y axis scales of Zg1.GraphPane and resets av and nbt. It then
' sweeps m over a range in small steps. For every m it calls berekening once per rv value in a
' fixed ladder, and after each call appends the pair (my_av, temp) to the list whose suffix is rv
' times 100. my_av is never assigned in this method, so every read of it depends on the berekening
' call just before it. The method only sets scales and appends points; it neither clears the lists
' nor redraws Zg1.
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports ZedGraph
Imports ZedGraph.ZedGraphControl
Imports ZedGraph.GraphPane
Partial Public Class grafiek
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds every curve point for the current grafiek_keuze in one pass. Calling it again without
    ''' emptying list_5 through list_100 elsewhere appends a second copy of each curve to the same
    ''' lists, because nothing here resets them. Each point is an (X, Y) pair with my_av as X and
    ''' the rounded temp as Y. The Y scale set per case follows the range m sweeps, which matches
    ''' temp being plotted vertically.
    ''' </summary>
    Sub grafiek_data()

        ' Only values 1 to 6 are handled. Any other grafiek_keuze matches no Case, so the axes
        ' keep their previous scales and no list receives points.
        Select Case grafiek_keuze
            ' Case 1 uses a coarse ladder of ten rv values, 0.1 to 1.0 in steps of 0.1. It fills
            ' list_10 through list_100 and leaves the 0.05-step lists (list_5, list_15, ...
            ' list_95) untouched.
            Case 1
                ' The X range 0 to 201 sits just above the 200 cut-off used below, so every point
                ' that passes that filter lies inside the visible X range.
                Zg1.GraphPane.XAxis.Scale.Min = 0 : Zg1.GraphPane.XAxis.Scale.Max = 201
                ' The Y range -25 to 100 covers the sweep of m from -25 to 99, leaving a small
                ' margin at the top.
                Zg1.GraphPane.YAxis.Scale.Min = -25 : Zg1.GraphPane.YAxis.Scale.Max = 100
                ' av and nbt are zeroed before the sweep. av is then handed unchanged to every
                ' berekening call in this case. nbt is not read in this method, so its reset only
                ' matters to other code that uses it.
                av = 0 : nbt = 0
                ' With a step of 0.1 from -25 to 99 this loop runs about 1,240 passes. Each pass
                ' makes ten berekening calls, for roughly 12,400 calls in total.
                For m = -25 To 99 Step 0.1
                    ' Unlike the other cases, temp takes m as it stands, without rounding. The
                    ' first berekening call of each pass therefore sees whatever value the
                    ' stepping of m has produced; only the stored Y value is rounded.
                    temp = m
                    ' rv selects which curve is being computed. The list each result goes into is
                    ' the one whose suffix equals rv times 100, so 0.1 feeds list_10.
                    rv = 0.1
                    ' ld, temp, rv and av go in, and my_av is read right after. This is why the
                    ' call must come after rv is set and before the list is filled.
                    berekening(ld, temp, rv, av)
                    ' temp is rounded to one decimal before storing. For example, 37.26 becomes
                    ' 37.3, so points from neighbouring passes can share a Y value.
                    temp = Math.Round(temp, 1)
                    ' The first argument is the X value and the second the Y value. This puts
                    ' my_av along the horizontal axis and temp along the vertical one.
                    list_10.Add(my_av, temp)
                    ' temp is not reloaded from m here. This second call, and every later call in
                    ' the pass, receives temp as it was left by the previous rounding, not the raw
                    ' m.
                    rv = 0.2
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    ' The 0.1 and 0.2 curves are stored without any check on my_av, so their
                    ' points are kept whatever size my_av reaches.
                    list_20.Add(my_av, temp)
                    rv = 0.3
                    berekening(ld, temp, rv, av)
                    ' The Then branch is empty, so the point is stored only in the Else branch,
                    ' when my_av is 200 or less. For example, my_av = 200 is kept while my_av =
                    ' 200.4 is dropped. The curve simply stops where my_av exceeds 200, rather
                    ' than being clipped.
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_30.Add(my_av, temp)
                    End If
                    ' The same call, filter and round pattern repeats for each higher rv. Only rv
                    ' and the target list change from block to block.
                    rv = 0.4
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_40.Add(my_av, temp)
                    End If
                    rv = 0.5
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_50.Add(my_av, temp)
                    End If
                    rv = 0.6
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_60.Add(my_av, temp)
                    End If
                    rv = 0.7
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_70.Add(my_av, temp)
                    End If
                    rv = 0.8
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_80.Add(my_av, temp)
                    End If
                    rv = 0.9
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_90.Add(my_av, temp)
                    End If
                    ' The last rung of the ladder, rv 1.0, fills list_100. This is the final
                    ' berekening call of each pass, so my_av and temp keep this call's values when
                    ' the next m begins.
                    rv = 1.0
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_100.Add(my_av, temp)
                    End If
                Next m
            ' Cases 2 to 6 share one finer ladder of twenty rv values, 0.05 to 1.0 in steps of
            ' 0.05, filling list_5 through list_100. They differ only in axis scales and in the
            ' range and step of m.
            Case 2
                ' The X axis here ends at 15, well below the 200 filter. Points with my_av between
                ' 15 and 200 are still stored in the lists even though they fall beyond the X
                ' range set here.
                Zg1.GraphPane.XAxis.Scale.Min = 0 : Zg1.GraphPane.XAxis.Scale.Max = 15
                ' The Y range -25 to 20 equals the sweep of m exactly, so the lowest and highest
                ' temps lie on the chart edges.
                Zg1.GraphPane.YAxis.Scale.Min = -25 : Zg1.GraphPane.YAxis.Scale.Max = 20
                ' av and nbt are reset before this case's sweep, just as in every other case.
                av = 0 : nbt = 0
                ' From -25 to 20 in steps of 0.05 the loop makes about 901 passes. Since temp
                ' keeps only one decimal, roughly two consecutive passes land on the same temp,
                ' and most points are computed about twice.
                For m = -25 To 20 Step 0.05
                    ' Here m is rounded before the first call, so every berekening call in a pass
                    ' receives a one-decimal temp. For example, m = -24.9 gives temp = -24.9.
                    temp = Math.Round(m, 1)
                    ' The lowest rv, 0.05, goes to list_5. This list exists only for the
                    ' twenty-value ladder of cases 2 to 6.
                    rv = 0.05
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    ' From rv 0.05 through 0.25 the points are stored with no check on my_av, as
                    ' with the first two curves of case 1.
                    list_5.Add(my_av, temp)
                    rv = 0.1
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_10.Add(my_av, temp)
                    rv = 0.15
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_15.Add(my_av, temp)
                    rv = 0.2
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_20.Add(my_av, temp)
                    rv = 0.25
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_25.Add(my_av, temp)
                    rv = 0.3
                    berekening(ld, temp, rv, av)
                    ' The my_av limit of 200 starts at rv 0.3 in this case too. So the five lowest
                    ' curves are never trimmed, while the fifteen upper ones are.
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_30.Add(my_av, temp)
                    End If

                    rv = 0.35
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_35.Add(my_av, temp)
                    End If
                    rv = 0.4
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_40.Add(my_av, temp)
                    End If
                    rv = 0.45
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_45.Add(my_av, temp)
                    End If
                    rv = 0.5
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_50.Add(my_av, temp)
                    End If
                    rv = 0.55
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_55.Add(my_av, temp)
                    End If
                    rv = 0.6
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_60.Add(my_av, temp)
                    End If
                    rv = 0.65
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_65.Add(my_av, temp)
                    End If
                    rv = 0.7
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_70.Add(my_av, temp)
                    End If
                    rv = 0.75
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_75.Add(my_av, temp)
                    End If
                    rv = 0.8
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_80.Add(my_av, temp)
                    End If
                    rv = 0.85
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_85.Add(my_av, temp)
                    End If
                    rv = 0.9
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_90.Add(my_av, temp)
                    End If
                    rv = 0.95
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_95.Add(my_av, temp)
                    End If
                    ' rv 1.0 fills list_100 and ends the pass. The next m then reloads temp at the
                    ' top of the loop.
                    rv = 1.0
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_100.Add(my_av, temp)
                    End If
                Next m
            ' Case 3 sweeps from 0 to 41 and shows X from 0 to 50. Points with my_av above 50 but
            ' at most 200 are therefore kept in the lists, beyond the X range set here.
            Case 3
                Zg1.GraphPane.XAxis.Scale.Min = 0 : Zg1.GraphPane.XAxis.Scale.Max = 50
                ' The Y maximum of 41 matches the upper end of the m sweep, and the minimum of 0
                ' matches its start.
                Zg1.GraphPane.YAxis.Scale.Min = 0 : Zg1.GraphPane.YAxis.Scale.Max = 41
                av = 0 : nbt = 0
                ' About 821 passes of twenty calls each, roughly 16,400 berekening calls.
                ' Neighbouring passes again often share the same rounded temp.
                For m = 0 To 41 Step 0.05
                    ' temp is reset from m at the start of every pass, which discards the value
                    ' left by the rv 1.0 call of the previous pass.
                    temp = Math.Round(m, 1)
                    rv = 0.05
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_5.Add(my_av, temp)
                    rv = 0.1
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_10.Add(my_av, temp)
                    rv = 0.15
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_15.Add(my_av, temp)
                    rv = 0.2
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_20.Add(my_av, temp)
                    rv = 0.25
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_25.Add(my_av, temp)
                    rv = 0.3
                    berekening(ld, temp, rv, av)
                    ' As in the other cases, a point at rv 0.3 or above is dropped once my_av
                    ' exceeds 200, and kept at 200 exactly.
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_30.Add(my_av, temp)
                    End If

                    rv = 0.35
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_35.Add(my_av, temp)
                    End If
                    rv = 0.4
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_40.Add(my_av, temp)
                    End If
                    rv = 0.45
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_45.Add(my_av, temp)
                    End If
                    rv = 0.5
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_50.Add(my_av, temp)
                    End If
                    rv = 0.55
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_55.Add(my_av, temp)
                    End If
                    rv = 0.6
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_60.Add(my_av, temp)
                    End If
                    rv = 0.65
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_65.Add(my_av, temp)
                    End If
                    rv = 0.7
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_70.Add(my_av, temp)
                    End If
                    rv = 0.75
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_75.Add(my_av, temp)
                    End If
                    rv = 0.8
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_80.Add(my_av, temp)
                    End If
                    rv = 0.85
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_85.Add(my_av, temp)
                    End If
                    rv = 0.9
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_90.Add(my_av, temp)
                    End If
                    rv = 0.95
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_95.Add(my_av, temp)
                    End If
                    ' Last curve for case 3. The rounding and filtering rules are the same as for
                    ' every other rung of the ladder.
                    rv = 1.0
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_100.Add(my_av, temp)
                    End If
                Next m

            ' Case 4 covers m from 20 to 60 with an X range up to 160. The gap between 160 and the
            ' 200 filter again leaves some stored points outside the X range set here.
            Case 4
                Zg1.GraphPane.XAxis.Scale.Min = 0 : Zg1.GraphPane.XAxis.Scale.Max = 160
                ' The Y range 20 to 60 equals the sweep bounds of m, so each temp plotted here
                ' lies within the Y range.
                Zg1.GraphPane.YAxis.Scale.Min = 20 : Zg1.GraphPane.YAxis.Scale.Max = 60
                av = 0 : nbt = 0
                ' A 0.05 step over 40 units gives about 801 passes, each making twenty berekening
                ' calls.
                For m = 20 To 60 Step 0.05
                    ' Rounding m to one decimal means passes such as m = 20.00 and m = 20.05 may
                    ' both yield temp 20.0 or 20.1, depending on how the step accumulates.
                    temp = Math.Round(m, 1)
                    rv = 0.05
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_5.Add(my_av, temp)
                    rv = 0.1
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_10.Add(my_av, temp)
                    rv = 0.15
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_15.Add(my_av, temp)
                    rv = 0.2
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_20.Add(my_av, temp)
                    rv = 0.25
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_25.Add(my_av, temp)
                    rv = 0.3
                    berekening(ld, temp, rv, av)
                    ' The filter keeps points with my_av up to 200 even though only values up to
                    ' 160 fall inside this case's X range.
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_30.Add(my_av, temp)
                    End If

                    rv = 0.35
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_35.Add(my_av, temp)
                    End If
                    rv = 0.4
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_40.Add(my_av, temp)
                    End If
                    rv = 0.45
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_45.Add(my_av, temp)
                    End If
                    rv = 0.5
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_50.Add(my_av, temp)
                    End If
                    rv = 0.55
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_55.Add(my_av, temp)
                    End If
                    rv = 0.6
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_60.Add(my_av, temp)
                    End If
                    rv = 0.65
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_65.Add(my_av, temp)
                    End If
                    rv = 0.7
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_70.Add(my_av, temp)
                    End If
                    rv = 0.75
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_75.Add(my_av, temp)
                    End If
                    rv = 0.8
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_80.Add(my_av, temp)
                    End If
                    rv = 0.85
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_85.Add(my_av, temp)
                    End If
                    rv = 0.9
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_90.Add(my_av, temp)
                    End If
                    rv = 0.95
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_95.Add(my_av, temp)
                    End If
                    ' rv 1.0 is the final computation of the pass for case 4, and its point goes
                    ' to list_100.
                    rv = 1.0
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_100.Add(my_av, temp)
                    End If
                Next m
            ' Case 5 sets the Y axis from 30 but sweeps m only from 40. The band from 30 to 40
            ' therefore gets no points from this method.
            Case 5
                ' The X range returns to 0 to 201, matching the 200 cut-off as in case 1.
                Zg1.GraphPane.XAxis.Scale.Min = 0 : Zg1.GraphPane.XAxis.Scale.Max = 201
                Zg1.GraphPane.YAxis.Scale.Min = 30 : Zg1.GraphPane.YAxis.Scale.Max = 80
                av = 0 : nbt = 0
                ' About 801 passes from 40 to 80 in steps of 0.05, with twenty berekening calls in
                ' each.
                For m = 40 To 80 Step 0.05
                    ' temp is reloaded from the rounded m before rv 0.05, so each pass starts from
                    ' the sweep value again.
                    temp = Math.Round(m, 1)
                    rv = 0.05
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_5.Add(my_av, temp)
                    rv = 0.1
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_10.Add(my_av, temp)
                    rv = 0.15
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_15.Add(my_av, temp)
                    rv = 0.2
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_20.Add(my_av, temp)
                    rv = 0.25
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_25.Add(my_av, temp)
                    rv = 0.3
                    berekening(ld, temp, rv, av)
                    ' From rv 0.3 upward, points whose my_av exceeds 200 are left out. The X range
                    ' up to 201 then shows every stored point of these curves.
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_30.Add(my_av, temp)
                    End If

                    rv = 0.35
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_35.Add(my_av, temp)
                    End If
                    rv = 0.4
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_40.Add(my_av, temp)
                    End If
                    rv = 0.45
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_45.Add(my_av, temp)
                    End If
                    rv = 0.5
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_50.Add(my_av, temp)
                    End If
                    rv = 0.55
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_55.Add(my_av, temp)
                    End If
                    rv = 0.6
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_60.Add(my_av, temp)
                    End If
                    rv = 0.65
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_65.Add(my_av, temp)
                    End If
                    rv = 0.7
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_70.Add(my_av, temp)
                    End If
                    rv = 0.75
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_75.Add(my_av, temp)
                    End If
                    rv = 0.8
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_80.Add(my_av, temp)
                    End If
                    rv = 0.85
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_85.Add(my_av, temp)
                    End If
                    rv = 0.9
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_90.Add(my_av, temp)
                    End If
                    rv = 0.95
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_95.Add(my_av, temp)
                    End If
                    ' The last rung, rv 1.0, fills list_100 for case 5.
                    rv = 1.0
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_100.Add(my_av, temp)
                    End If
                Next m
            ' Case 6 uses the finest step of all, 0.01. It is by far the heaviest case.
            Case 6
                Zg1.GraphPane.XAxis.Scale.Min = 0 : Zg1.GraphPane.XAxis.Scale.Max = 201
                ' The Y range 60 to 100 equals the bounds of the m sweep.
                Zg1.GraphPane.YAxis.Scale.Min = 60 : Zg1.GraphPane.YAxis.Scale.Max = 100
                av = 0 : nbt = 0
                ' From 60 to 100 in steps of 0.01 the loop runs about 4,001 passes. Each pass
                ' makes twenty calls, roughly 80,000 berekening calls. Since temp keeps one
                ' decimal, about ten consecutive passes share each temp value.
                For m = 60 To 100 Step 0.01
                    ' Rounding m to one decimal collapses about ten passes onto one temp. For
                    ' example, m from 72.05 to 72.14 all give 72.1, subject to the banker's
                    ' rounding Math.Round uses at .05.
                    temp = Math.Round(m, 1)
                    rv = 0.05
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_5.Add(my_av, temp)
                    rv = 0.1
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_10.Add(my_av, temp)
                    rv = 0.15
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_15.Add(my_av, temp)
                    rv = 0.2
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_20.Add(my_av, temp)
                    rv = 0.25
                    berekening(ld, temp, rv, av)
                    temp = Math.Round(temp, 1)
                    list_25.Add(my_av, temp)
                    rv = 0.3
                    berekening(ld, temp, rv, av)
                    ' The 200 limit on my_av applies here from rv 0.3, exactly as in the other
                    ' cases.
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_30.Add(my_av, temp)
                    End If

                    rv = 0.35
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_35.Add(my_av, temp)
                    End If
                    rv = 0.4
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_40.Add(my_av, temp)
                    End If
                    rv = 0.45
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_45.Add(my_av, temp)
                    End If
                    rv = 0.5
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_50.Add(my_av, temp)
                    End If
                    rv = 0.55
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_55.Add(my_av, temp)
                    End If
                    rv = 0.6
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_60.Add(my_av, temp)
                    End If
                    rv = 0.65
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_65.Add(my_av, temp)
                    End If
                    rv = 0.7
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_70.Add(my_av, temp)
                    End If
                    rv = 0.75
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_75.Add(my_av, temp)
                    End If
                    rv = 0.8
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_80.Add(my_av, temp)
                    End If
                    rv = 0.85
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_85.Add(my_av, temp)
                    End If
                    rv = 0.9
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_90.Add(my_av, temp)
                    End If
                    rv = 0.95
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_95.Add(my_av, temp)
                    End If
                    ' rv 1.0 closes both the pass and the sweep of case 6. After the last m, the
                    ' lists hold every point this case produced.
                    rv = 1.0
                    berekening(ld, temp, rv, av)
                    If my_av > 200 Then : Else
                        temp = Math.Round(temp, 1)
                        list_100.Add(my_av, temp)
                    End If
                Next m
        End Select

    End Sub

End Class
