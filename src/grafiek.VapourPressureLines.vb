' Adds a labelled vapour-pressure grid to the ZedGraph chart Zg1, but only when the air pressure
' ld equals 101.3. lijnen_dampdruk first turns the chart choice grafiek_keuze into a y-range held
' in grafiek_min and grafiek_max. It then walks an index x from 0 to 200, where each even value
' stands for x/10 kPa. For each value it handles, it adds a vertical black LineObj across that
' y-range at a fixed x-scale position and stores a matching TextObj in dampdruk_tekst(x); the end
' of each loop pass styles that label and appends it to the same pane. The y-range has to be set
' before the loop, because every line and label reads it, and the finer 0.2 kPa lines are drawn
' only for choices 2 and 3.
Imports System.Drawing.Printing
Imports ZedGraph

Partial Public Class grafiek
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works only by adding objects to Zg1.GraphPane.GraphObjList and never removes any, so each
    ''' call appends another full set of lines and labels to whatever the list already holds. It
    ''' reads ld and grafiek_keuze and writes grafiek_min, grafiek_max and dampdruk_tekst, all of
    ''' which are shared with the rest of the class.
    ''' </summary>
    Public Sub lijnen_dampdruk()           'de lengtelijnen bepalen
        ' Any ld other than 101.3 skips the whole body. No grid is drawn, and grafiek_min and
        ' grafiek_max keep whatever values they held before the call.
        If ld = 101.3 Then 'eigen volledig schaal gehandeld
            ' Each case fixes the vertical extent that every line in the loop uses: a line runs
            ' from grafiek_max down to grafiek_min, and its label sits at grafiek_min + 3. A
            ' grafiek_keuze outside 1 to 9 matches no case and leaves the previous range in place
            ' for the loop below.
            Select Case grafiek_keuze  'b=breeheid x-as    h=min en max waarde y-as
                Case 1                 'h = gekozenen grafiek    ld = luchtdruk op dampdrukopp.
                    ' b = 0 - 100 , h = 0 - 100
                    grafiek_min = 0
                    ' Chart 1 spans 0 to 100, so its labels sit at y = 3. Because of the test
                    ' inside the loop, chart 1 gets only the whole-kPa lines.
                    grafiek_max = 100
                Case 2
                    'b = -30 - 30 , h = -25 - 20
                    grafiek_min = -25
                    ' Chart 2 is the only range that goes below zero; its labels land at -25 + 3 =
                    ' -22.
                    grafiek_max = 20
                Case 3
                    'b = -30 - 30 , h = 0 - 41
                    grafiek_min = 0
                    ' Chart 3 (0 to 41) is the other choice that also gets the 0.2 kPa lines; its
                    ' labels sit at y = 3.
                    grafiek_max = 41
                Case 4
                    'b = -30 - 30 , h = 20 - 60
                    grafiek_min = 20
                    ' Chart 4 labels sit at 20 + 3 = 23, and only whole-kPa lines are drawn.
                    grafiek_max = 60
                Case 5
                    ' b = -30 - 30 , h = 30 - 80
                    grafiek_min = 30
                    ' Chart 5 labels sit at 33.
                    grafiek_max = 80
                Case 6
                    ' b = -30 - 30 , h = 50 - 100
                    grafiek_min = 50
                    ' Chart 6 labels sit at 53.
                    grafiek_max = 100
                Case 7
                    ' b = -30 - 30 , h = 20 - 300
                    grafiek_min = 20
                    ' Chart 7 has the widest span, 280 units, while the label offset stays at 3
                    ' units. Its labels therefore sit much closer to the bottom edge, in relative
                    ' terms, than on chart 3's 41-unit span.
                    grafiek_max = 300
                Case 8
                    ' b = -30 - 30 , h = 45 - 150
                    grafiek_min = 45
                    ' Chart 8 labels sit at 48.
                    grafiek_max = 150
                Case 9
                    ' b = -30 - 30 , h = 100 - 250
                    grafiek_min = 100
                    ' Chart 9 labels sit at 103.
                    grafiek_max = 250
            End Select

            ' x counts tenths of a kPa: x = 10 is 1 kPa and x = 24 is 2.4 kPa. Only even values
            ' have cases, x = 0 has none, and nothing above 180 has one, so odd x, x = 0 and x
            ' from 182 to 200 draw no line. Every pass still reaches the styling block after the
            ' Select.
            For x = 0 To 200     'bij de grafieken 2 en 3 lijnen per 0.2 kPa, bij de overige grafieken alleen de hele kPa-waarden.
                ' Cases at multiples of 10 draw for every chart; all other cases test the chart
                ' choice first. Up to x = 76 the conditional cases come every 2 steps (0.2 kPa).
                ' From 80 on, only multiples of 4 appear besides the whole values, so for example
                ' 8, 8.4, 8.8, 9, 9.2, 9.6 and 10 kPa are drawn.
                Select Case x
                    Case 2
                        ' The test passes only for values strictly between 1 and 4, which among
                        ' the nine chart cases means 2 and 3. Charts 1 and 4 to 9 get no 0.2 kPa
                        ' line at this step.
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li1 As LineObj
                            ' The LineObj arguments are the colour, then the start point (1.3,
                            ' grafiek_max) and the end point (1.3, grafiek_min). This gives a
                            ' vertical line across the chosen chart's full y-range at x-scale
                            ' position 1.3.
                            li1 = New LineObj(Color.Black, 1.3, grafiek_max, 1.3, grafiek_min)
                            ' AxisXYScale makes the coordinates data values on the X and Y axes
                            ' rather than fractions of the pane, so 1.3 and grafiek_max are read
                            ' on the same scale as the plotted data.
                            li1.Location.CoordinateFrame = CoordType.AxisXYScale
                            ' Clipping stops any part that falls outside the plotted rectangle
                            ' from being drawn. This matters because the fixed x positions run up
                            ' to 134.4 whatever the visible axis range is.
                            li1.IsClippedToChartRect = True
                            ' The line joins the same GraphObjList that its label is appended to
                            ' at the end of this pass.
                            Zg1.GraphPane.GraphObjList.Add(li1)
                            ' The label is only stored here. Its angle, alignment, border and
                            ' clipping are set after the Select, where it is also added to the
                            ' pane. It sits at the line's x position, 3 units above the bottom of
                            ' the y-range.
                            dampdruk_tekst(x) = New TextObj("0.2", 1.3, grafiek_min + 3)
                        End If
                    Case 4
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li1 As LineObj
                            ' 0.4 kPa sits at 2.5, 1.2 units to the right of the 0.2 kPa line at
                            ' 1.3.
                            li1 = New LineObj(Color.Black, 2.5, grafiek_max, 2.5, grafiek_min)
                            li1.Location.CoordinateFrame = CoordType.AxisXYScale
                            li1.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li1)
                            dampdruk_tekst(x) = New TextObj("0.4", 2.5, grafiek_min + 3)
                        End If
                    Case 6
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li2 As LineObj
                            ' 0.6 kPa sits at 3.7, again 1.2 units further on.
                            li2 = New LineObj(Color.Black, 3.7, grafiek_max, 3.7, grafiek_min)
                            li2.Location.CoordinateFrame = CoordType.AxisXYScale
                            li2.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li2)
                            dampdruk_tekst(x) = New TextObj("0.6", 3.7, grafiek_min + 3)
                        End If
                    Case 8
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li3 As LineObj
                            ' 0.8 kPa sits at 5 and 1 kPa at 6.3, so the 0.2 kPa steps near the
                            ' start are about 1.2 to 1.3 units wide.
                            li3 = New LineObj(Color.Black, 5, grafiek_max, 5, grafiek_min)
                            li3.Location.CoordinateFrame = CoordType.AxisXYScale
                            li3.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li3)
                            dampdruk_tekst(x) = New TextObj("0.8", 5, grafiek_min + 3)
                        End If
                    Case 10
                        ' No chart test here, so this line appears for all nine choices. At 6.3 it
                        ' is the first line on charts 1 and 4 to 9, which have no 0.2 to 0.8 kPa
                        ' lines.
                        Dim li4 As LineObj
                        li4 = New LineObj(Color.Black, 6.3, grafiek_max, 6.3, grafiek_min)
                        li4.Location.CoordinateFrame = CoordType.AxisXYScale
                        li4.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li4)
                        ' Labels carry the unit only for 1, 5, 7.4 and 10 kPa; every other label
                        ' shows the bare number.
                        dampdruk_tekst(x) = New TextObj("1kPa", 6.3, grafiek_min + 3)
                    Case 12
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li5 As LineObj
                            ' 1.2 kPa at 7.5, 1.2 units past the 1 kPa line.
                            li5 = New LineObj(Color.Black, 7.5, grafiek_max, 7.5, grafiek_min)
                            li5.Location.CoordinateFrame = CoordType.AxisXYScale
                            li5.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li5)
                            dampdruk_tekst(x) = New TextObj("1.2", 7.5, grafiek_min + 3)
                        End If
                    Case 14
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li6 As LineObj
                            li6 = New LineObj(Color.Black, 8.7, grafiek_max, 8.7, grafiek_min)
                            li6.Location.CoordinateFrame = CoordType.AxisXYScale
                            li6.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li6)
                            dampdruk_tekst(x) = New TextObj("1.4", 8.7, grafiek_min + 3)
                        End If
                    Case 16
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li7 As LineObj
                            ' 1.6 kPa at 10; the step from 1.4 at 8.7 is 1.3 units.
                            li7 = New LineObj(Color.Black, 10, grafiek_max, 10, grafiek_min)
                            li7.Location.CoordinateFrame = CoordType.AxisXYScale
                            li7.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li7)
                            dampdruk_tekst(x) = New TextObj("1.6", 10, grafiek_min + 3)
                        End If
                    Case 18
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li8 As LineObj
                            li8 = New LineObj(Color.Black, 11.2, grafiek_max, 11.2, grafiek_min)
                            li8.Location.CoordinateFrame = CoordType.AxisXYScale
                            li8.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li8)
                            dampdruk_tekst(x) = New TextObj("1.8", 11.2, grafiek_min + 3)
                        End If
                    Case 20
                        Dim li9 As LineObj
                        ' 2 kPa sits at 12.5, 6.2 units after 1 kPa. The whole-kPa gaps widen
                        ' further along, to 8.6 units between 17 at 125.8 and 18 at 134.4, so the
                        ' positions are not a linear function of pressure.
                        li9 = New LineObj(Color.Black, 12.5, grafiek_max, 12.5, grafiek_min)
                        li9.Location.CoordinateFrame = CoordType.AxisXYScale
                        li9.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li9)
                        dampdruk_tekst(x) = New TextObj("2", 12.5, grafiek_min + 3)
                    Case 22
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li10 As LineObj
                            ' 2.2 kPa at 13.8, 1.3 units past 2 kPa.
                            li10 = New LineObj(Color.Black, 13.8, grafiek_max, 13.8, grafiek_min)
                            li10.Location.CoordinateFrame = CoordType.AxisXYScale
                            li10.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li10)
                            dampdruk_tekst(x) = New TextObj("2.2", 13.8, grafiek_min + 3)
                        End If
                    Case 24
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li11 As LineObj
                            li11 = New LineObj(Color.Black, 15.1, grafiek_max, 15.1, grafiek_min)
                            li11.Location.CoordinateFrame = CoordType.AxisXYScale
                            li11.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li11)
                            dampdruk_tekst(x) = New TextObj("2.4", 15.1, grafiek_min + 3)
                        End If
                    Case 26
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li12 As LineObj
                            li12 = New LineObj(Color.Black, 16.4, grafiek_max, 16.4, grafiek_min)
                            li12.Location.CoordinateFrame = CoordType.AxisXYScale
                            li12.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li12)
                            dampdruk_tekst(x) = New TextObj("2.6", 16.4, grafiek_min + 3)
                        End If
                    Case 28
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li13 As LineObj
                            li13 = New LineObj(Color.Black, 17.7, grafiek_max, 17.7, grafiek_min)
                            li13.Location.CoordinateFrame = CoordType.AxisXYScale
                            li13.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li13)
                            dampdruk_tekst(x) = New TextObj("2.8", 17.7, grafiek_min + 3)
                        End If
                    Case 30
                        Dim li14 As LineObj
                        ' 3 kPa sits at 19, 6.5 units after 2 kPa.
                        li14 = New LineObj(Color.Black, 19, grafiek_max, 19, grafiek_min)
                        li14.Location.CoordinateFrame = CoordType.AxisXYScale
                        li14.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li14)
                        dampdruk_tekst(x) = New TextObj("3", 19, grafiek_min + 3)
                    Case 32
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li15 As LineObj
                            li15 = New LineObj(Color.Black, 20.3, grafiek_max, 20.3, grafiek_min)
                            li15.Location.CoordinateFrame = CoordType.AxisXYScale
                            li15.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li15)
                            dampdruk_tekst(x) = New TextObj("3.2", 20.3, grafiek_min + 3)
                        End If
                    Case 34
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li16 As LineObj
                            li16 = New LineObj(Color.Black, 21.6, grafiek_max, 21.6, grafiek_min)
                            li16.Location.CoordinateFrame = CoordType.AxisXYScale
                            li16.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li16)
                            dampdruk_tekst(x) = New TextObj("3.4", 21.6, grafiek_min + 3)
                        End If
                    Case 36
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li17 As LineObj
                            ' 3.6 kPa sits at 23, 1.4 units past 3.4 at 21.6.
                            li17 = New LineObj(Color.Black, 23, grafiek_max, 23, grafiek_min)
                            li17.Location.CoordinateFrame = CoordType.AxisXYScale
                            li17.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li17)
                            dampdruk_tekst(x) = New TextObj("3.6", 23, grafiek_min + 3)
                        End If
                    Case 38
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li18 As LineObj
                            li18 = New LineObj(Color.Black, 24.3, grafiek_max, 24.3, grafiek_min)
                            li18.Location.CoordinateFrame = CoordType.AxisXYScale
                            li18.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li18)
                            dampdruk_tekst(x) = New TextObj("3.8", 24.3, grafiek_min + 3)
                        End If
                    Case 40
                        Dim li19 As LineObj
                        ' 4 kPa sits at 25.6, 6.6 units after 3 kPa.
                        li19 = New LineObj(Color.Black, 25.6, grafiek_max, 25.6, grafiek_min)
                        li19.Location.CoordinateFrame = CoordType.AxisXYScale
                        li19.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li19)
                        dampdruk_tekst(x) = New TextObj("4", 25.6, grafiek_min + 3)
                    Case 42
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li20 As LineObj
                            li20 = New LineObj(Color.Black, 26.9, grafiek_max, 26.9, grafiek_min)
                            li20.Location.CoordinateFrame = CoordType.AxisXYScale
                            li20.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li20)
                            dampdruk_tekst(x) = New TextObj("4.2", 26.9, grafiek_min + 3)
                        End If
                    Case 44
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li21 As LineObj
                            li21 = New LineObj(Color.Black, 28.2, grafiek_max, 28.2, grafiek_min)
                            li21.Location.CoordinateFrame = CoordType.AxisXYScale
                            li21.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li21)
                            dampdruk_tekst(x) = New TextObj("4.4", 28.2, grafiek_min + 3)
                        End If
                    Case 46
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li22 As LineObj
                            ' 4.6 kPa at 29.6. If the x-axis spans -30 to 30, as the case comments
                            ' give for charts 2 to 9, this is the last line inside the range.
                            li22 = New LineObj(Color.Black, 29.6, grafiek_max, 29.6, grafiek_min)
                            li22.Location.CoordinateFrame = CoordType.AxisXYScale
                            li22.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li22)
                            dampdruk_tekst(x) = New TextObj("4.6", 29.6, grafiek_min + 3)
                        End If
                    Case 48
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li23 As LineObj
                            ' Under that same -30 to 30 range, the 4.8 kPa line at 31 lies outside
                            ' the chart rectangle, so clipping hides both it and its label.
                            li23 = New LineObj(Color.Black, 31, grafiek_max, 31, grafiek_min)
                            li23.Location.CoordinateFrame = CoordType.AxisXYScale
                            li23.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li23)
                            dampdruk_tekst(x) = New TextObj("4.8", 31, grafiek_min + 3)
                        End If
                    Case 50
                        Dim li24 As LineObj
                        ' 5 kPa sits at 32.2, 6.6 units after 4 kPa. It is drawn for every chart,
                        ' but on an axis ending at 30 it is clipped away.
                        li24 = New LineObj(Color.Black, 32.2, grafiek_max, 32.2, grafiek_min)
                        li24.Location.CoordinateFrame = CoordType.AxisXYScale
                        li24.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li24)
                        dampdruk_tekst(x) = New TextObj("5kPa", 32.2, grafiek_min + 3)
                    Case 52
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li25 As LineObj
                            li25 = New LineObj(Color.Black, 33.7, grafiek_max, 33.7, grafiek_min)
                            li25.Location.CoordinateFrame = CoordType.AxisXYScale
                            li25.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li25)
                            dampdruk_tekst(x) = New TextObj("5.2", 33.7, grafiek_min + 3)
                        End If
                    Case 54
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li26 As LineObj
                            li26 = New LineObj(Color.Black, 35.1, grafiek_max, 35.1, grafiek_min)
                            li26.Location.CoordinateFrame = CoordType.AxisXYScale
                            li26.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li26)
                            dampdruk_tekst(x) = New TextObj("5.4", 35.1, grafiek_min + 3)
                        End If
                    Case 56
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li27 As LineObj
                            li27 = New LineObj(Color.Black, 36.4, grafiek_max, 36.4, grafiek_min)
                            li27.Location.CoordinateFrame = CoordType.AxisXYScale
                            li27.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li27)
                            dampdruk_tekst(x) = New TextObj("5.6", 36.4, grafiek_min + 3)
                        End If
                    Case 58
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li28 As LineObj
                            li28 = New LineObj(Color.Black, 37.9, grafiek_max, 37.9, grafiek_min)
                            li28.Location.CoordinateFrame = CoordType.AxisXYScale
                            li28.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li28)
                            dampdruk_tekst(x) = New TextObj("5.8", 37.9, grafiek_min + 3)
                        End If
                    Case 60
                        Dim li29 As LineObj
                        ' 6 kPa sits at 39.2, 7.0 units after 5 kPa.
                        li29 = New LineObj(Color.Black, 39.2, grafiek_max, 39.2, grafiek_min)
                        li29.Location.CoordinateFrame = CoordType.AxisXYScale
                        li29.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li29)
                        dampdruk_tekst(x) = New TextObj("6", 39.2, grafiek_min + 3)
                    Case 62
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li30 As LineObj
                            li30 = New LineObj(Color.Black, 40.6, grafiek_max, 40.6, grafiek_min)
                            li30.Location.CoordinateFrame = CoordType.AxisXYScale
                            li30.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li30)
                            dampdruk_tekst(x) = New TextObj("6.2", 40.6, grafiek_min + 3)
                        End If
                    Case 64
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li31 As LineObj
                            li31 = New LineObj(Color.Black, 42.1, grafiek_max, 42.1, grafiek_min)
                            li31.Location.CoordinateFrame = CoordType.AxisXYScale
                            li31.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li31)
                            dampdruk_tekst(x) = New TextObj("6.4", 42.1, grafiek_min + 3)
                        End If
                    Case 66
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li32 As LineObj
                            li32 = New LineObj(Color.Black, 43.6, grafiek_max, 43.6, grafiek_min)
                            li32.Location.CoordinateFrame = CoordType.AxisXYScale
                            li32.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li32)
                            dampdruk_tekst(x) = New TextObj("6.6", 43.6, grafiek_min + 3)
                        End If
                    Case 68
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li33 As LineObj
                            li33 = New LineObj(Color.Black, 44.8, grafiek_max, 44.8, grafiek_min)
                            li33.Location.CoordinateFrame = CoordType.AxisXYScale
                            li33.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li33)
                            dampdruk_tekst(x) = New TextObj("6.8", 44.8, grafiek_min + 3)
                        End If
                    Case 70
                        Dim li34 As LineObj
                        ' 7 kPa sits at 46.2, again 7.0 units on.
                        li34 = New LineObj(Color.Black, 46.2, grafiek_max, 46.2, grafiek_min)
                        li34.Location.CoordinateFrame = CoordType.AxisXYScale
                        li34.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li34)
                        dampdruk_tekst(x) = New TextObj("7", 46.2, grafiek_min + 3)
                    Case 72
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li35 As LineObj
                            li35 = New LineObj(Color.Black, 47.5, grafiek_max, 47.5, grafiek_min)
                            li35.Location.CoordinateFrame = CoordType.AxisXYScale
                            li35.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li35)
                            dampdruk_tekst(x) = New TextObj("7.2", 47.5, grafiek_min + 3)
                        End If
                    Case 74
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li36 As LineObj
                            ' The label carries the unit text, unlike its neighbours at 7.2 and
                            ' 7.6.
                            li36 = New LineObj(Color.Black, 49.3, grafiek_max, 49.3, grafiek_min)
                            li36.Location.CoordinateFrame = CoordType.AxisXYScale
                            li36.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li36)
                            dampdruk_tekst(x) = New TextObj("7.4kPa", 49.3, grafiek_min + 3)
                        End If
                    Case 76
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li37 As LineObj
                            ' This is the last 0.2 kPa step. 78 and 82 have no case, so from here
                            ' the lines drawn only on charts 2 and 3 are 0.4 kPa apart.
                            li37 = New LineObj(Color.Black, 50.6, grafiek_max, 50.6, grafiek_min)
                            li37.Location.CoordinateFrame = CoordType.AxisXYScale
                            li37.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li37)
                            dampdruk_tekst(x) = New TextObj("7.6", 50.6, grafiek_min + 3)
                        End If
                    Case 80
                        Dim li39 As LineObj
                        ' 8 kPa sits at 53.5, 7.3 units after 7 kPa.
                        li39 = New LineObj(Color.Black, 53.5, grafiek_max, 53.5, grafiek_min)
                        li39.Location.CoordinateFrame = CoordType.AxisXYScale
                        li39.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li39)
                        dampdruk_tekst(x) = New TextObj("8", 53.5, grafiek_min + 3)
                    Case 84
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li41 As LineObj
                            ' 8.4 kPa at 56.4, 2.9 units past 8 kPa for a 0.4 kPa step.
                            li41 = New LineObj(Color.Black, 56.4, grafiek_max, 56.4, grafiek_min)
                            li41.Location.CoordinateFrame = CoordType.AxisXYScale
                            li41.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li41)
                            dampdruk_tekst(x) = New TextObj("8.4", 56.4, grafiek_min + 3)
                        End If
                    Case 88
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li43 As LineObj
                            li43 = New LineObj(Color.Black, 59.3, grafiek_max, 59.3, grafiek_min)
                            li43.Location.CoordinateFrame = CoordType.AxisXYScale
                            li43.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li43)
                            dampdruk_tekst(x) = New TextObj("8.8", 59.3, grafiek_min + 3)
                        End If
                    Case 90
                        Dim li44 As LineObj
                        ' 9 kPa sits at 61, between 8.8 at 59.3 and 9.2 at 62.2.
                        li44 = New LineObj(Color.Black, 61, grafiek_max, 61, grafiek_min)
                        li44.Location.CoordinateFrame = CoordType.AxisXYScale
                        li44.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li44)
                        dampdruk_tekst(x) = New TextObj("9", 61, grafiek_min + 3)
                    Case 92
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li45 As LineObj
                            li45 = New LineObj(Color.Black, 62.2, grafiek_max, 62.2, grafiek_min)
                            li45.Location.CoordinateFrame = CoordType.AxisXYScale
                            li45.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li45)
                            dampdruk_tekst(x) = New TextObj("9.2", 62.2, grafiek_min + 3)
                        End If
                    Case 96
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li46 As LineObj
                            li46 = New LineObj(Color.Black, 65.2, grafiek_max, 65.2, grafiek_min)
                            li46.Location.CoordinateFrame = CoordType.AxisXYScale
                            li46.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li46)
                            dampdruk_tekst(x) = New TextObj("9.6", 65.2, grafiek_min + 3)
                        End If
                    Case 100
                        Dim li47 As LineObj
                        ' 10 kPa sits at 68.4, 7.4 units after 9 kPa.
                        li47 = New LineObj(Color.Black, 68.4, grafiek_max, 68.4, grafiek_min)
                        li47.Location.CoordinateFrame = CoordType.AxisXYScale
                        li47.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li47)
                        dampdruk_tekst(x) = New TextObj("10kPa", 68.4, grafiek_min + 3)
                    Case 104
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li48 As LineObj
                            li48 = New LineObj(Color.Black, 71.1, grafiek_max, 71.1, grafiek_min)
                            li48.Location.CoordinateFrame = CoordType.AxisXYScale
                            li48.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li48)
                            dampdruk_tekst(x) = New TextObj("10.4", 71.1, grafiek_min + 3)
                        End If
                    Case 108
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li49 As LineObj
                            li49 = New LineObj(Color.Black, 74.4, grafiek_max, 74.4, grafiek_min)
                            li49.Location.CoordinateFrame = CoordType.AxisXYScale
                            li49.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li49)
                            dampdruk_tekst(x) = New TextObj("10.8", 74.4, grafiek_min + 3)
                        End If
                    Case 110
                        Dim li50 As LineObj
                        ' 11 kPa sits at 76.
                        li50 = New LineObj(Color.Black, 76, grafiek_max, 76, grafiek_min)
                        li50.Location.CoordinateFrame = CoordType.AxisXYScale
                        li50.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li50)
                        dampdruk_tekst(x) = New TextObj("11", 76, grafiek_min + 3)
                    Case 112
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li51 As LineObj
                            li51 = New LineObj(Color.Black, 77.5, grafiek_max, 77.5, grafiek_min)
                            li51.Location.CoordinateFrame = CoordType.AxisXYScale
                            li51.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li51)
                            dampdruk_tekst(x) = New TextObj("11.2", 77.5, grafiek_min + 3)
                        End If
                    Case 116
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li52 As LineObj
                            li52 = New LineObj(Color.Black, 80.7, grafiek_max, 80.7, grafiek_min)
                            li52.Location.CoordinateFrame = CoordType.AxisXYScale
                            li52.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li52)
                            dampdruk_tekst(x) = New TextObj("11.6", 80.7, grafiek_min + 3)
                        End If
                    Case 120
                        Dim li53 As LineObj
                        ' 12 kPa sits at 83.9, 7.9 units after 11 kPa.
                        li53 = New LineObj(Color.Black, 83.9, grafiek_max, 83.9, grafiek_min)
                        li53.Location.CoordinateFrame = CoordType.AxisXYScale
                        li53.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li53)
                        dampdruk_tekst(x) = New TextObj("12", 83.9, grafiek_min + 3)
                    Case 124
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li54 As LineObj
                            li54 = New LineObj(Color.Black, 86.8, grafiek_max, 86.8, grafiek_min)
                            li54.Location.CoordinateFrame = CoordType.AxisXYScale
                            li54.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li54)
                            dampdruk_tekst(x) = New TextObj("12.4", 86.8, grafiek_min + 3)
                        End If
                    Case 128
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li55 As LineObj
                            ' 12.8 kPa at 90, 3.2 units past 12.4 at 86.8.
                            li55 = New LineObj(Color.Black, 90, grafiek_max, 90, grafiek_min)
                            li55.Location.CoordinateFrame = CoordType.AxisXYScale
                            li55.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li55)
                            dampdruk_tekst(x) = New TextObj("12.8", 90, grafiek_min + 3)
                        End If
                    Case 130
                        Dim li55a As LineObj
                        ' 13 kPa sits at 91.6.
                        li55a = New LineObj(Color.Black, 91.6, grafiek_max, 91.6, grafiek_min)
                        li55a.Location.CoordinateFrame = CoordType.AxisXYScale
                        li55a.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li55a)
                        dampdruk_tekst(x) = New TextObj("13", 91.6, grafiek_min + 3)
                    Case 132
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li55b As LineObj
                            li55b = New LineObj(Color.Black, 93.3, grafiek_max, 93.3, grafiek_min)
                            li55b.Location.CoordinateFrame = CoordType.AxisXYScale
                            li55b.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li55b)
                            dampdruk_tekst(x) = New TextObj("13.2", 93.3, grafiek_min + 3)
                        End If
                    Case 136
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li55c As LineObj
                            li55c = New LineObj(Color.Black, 96.6, grafiek_max, 96.6, grafiek_min)
                            li55c.Location.CoordinateFrame = CoordType.AxisXYScale
                            li55c.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li55c)
                            dampdruk_tekst(x) = New TextObj("13.6", 96.6, grafiek_min + 3)
                        End If
                    Case 140
                        Dim li55d As LineObj
                        ' 14 kPa sits at 100, 8.4 units after 13 kPa.
                        li55d = New LineObj(Color.Black, 100, grafiek_max, 100, grafiek_min)
                        li55d.Location.CoordinateFrame = CoordType.AxisXYScale
                        li55d.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li55d)
                        dampdruk_tekst(x) = New TextObj("14", 100, grafiek_min + 3)
                    Case 144
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li55e As LineObj
                            li55e = New LineObj(Color.Black, 103, grafiek_max, 103, grafiek_min)
                            li55e.Location.CoordinateFrame = CoordType.AxisXYScale
                            li55e.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li55e)
                            dampdruk_tekst(x) = New TextObj("14.4", 103, grafiek_min + 3)
                        End If
                    Case 148
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li56 As LineObj
                            li56 = New LineObj(Color.Black, 106.4, grafiek_max, 106.4, grafiek_min)
                            li56.Location.CoordinateFrame = CoordType.AxisXYScale
                            li56.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li56)
                            dampdruk_tekst(x) = New TextObj("14.8", 106.4, grafiek_min + 3)
                        End If
                    Case 150
                        Dim li57 As LineObj
                        ' 15 kPa sits at 108, 8.0 units after 14 kPa.
                        li57 = New LineObj(Color.Black, 108, grafiek_max, 108, grafiek_min)
                        li57.Location.CoordinateFrame = CoordType.AxisXYScale
                        li57.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li57)
                        dampdruk_tekst(x) = New TextObj("15", 108, grafiek_min + 3)
                    Case 152
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li58 As LineObj
                            li58 = New LineObj(Color.Black, 110, grafiek_max, 110, grafiek_min)
                            li58.Location.CoordinateFrame = CoordType.AxisXYScale
                            li58.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li58)
                            dampdruk_tekst(x) = New TextObj("15.2", 110, grafiek_min + 3)
                        End If
                    Case 156
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li59 As LineObj
                            li59 = New LineObj(Color.Black, 113.3, grafiek_max, 113.3, grafiek_min)
                            li59.Location.CoordinateFrame = CoordType.AxisXYScale
                            li59.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li59)
                            dampdruk_tekst(x) = New TextObj("15.6", 113.3, grafiek_min + 3)
                        End If
                    Case 160
                        Dim li60 As LineObj
                        ' 16 kPa sits at 117.3. The 9.3-unit gap from 15 kPa is the widest
                        ' whole-kPa gap in the table.
                        li60 = New LineObj(Color.Black, 117.3, grafiek_max, 117.3, grafiek_min)
                        li60.Location.CoordinateFrame = CoordType.AxisXYScale
                        li60.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li60)
                        dampdruk_tekst(x) = New TextObj("16", 117.3, grafiek_min + 3)
                    Case 164
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li61 As LineObj
                            li61 = New LineObj(Color.Black, 120.6, grafiek_max, 120.6, grafiek_min)
                            li61.Location.CoordinateFrame = CoordType.AxisXYScale
                            li61.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li61)
                            dampdruk_tekst(x) = New TextObj("16.4", 120.6, grafiek_min + 3)
                        End If
                    Case 168
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li62 As LineObj
                            li62 = New LineObj(Color.Black, 124, grafiek_max, 124, grafiek_min)
                            li62.Location.CoordinateFrame = CoordType.AxisXYScale
                            li62.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li62)
                            dampdruk_tekst(x) = New TextObj("16.8", 124, grafiek_min + 3)
                        End If
                    Case 170
                        Dim li63 As LineObj
                        ' 17 kPa sits at 125.8, 8.5 units after 16 kPa.
                        li63 = New LineObj(Color.Black, 125.8, grafiek_max, 125.8, grafiek_min)
                        li63.Location.CoordinateFrame = CoordType.AxisXYScale
                        li63.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li63)
                        dampdruk_tekst(x) = New TextObj("17", 125.8, grafiek_min + 3)
                    Case 172
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li64 As LineObj
                            li64 = New LineObj(Color.Black, 127.3, grafiek_max, 127.3, grafiek_min)
                            li64.Location.CoordinateFrame = CoordType.AxisXYScale
                            li64.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li64)
                            dampdruk_tekst(x) = New TextObj("17.2", 127.3, grafiek_min + 3)
                        End If
                    Case 176
                        If grafiek_keuze > 1 And grafiek_keuze < 4 Then
                            Dim li65 As LineObj
                            li65 = New LineObj(Color.Black, 131, grafiek_max, 131, grafiek_min)
                            li65.Location.CoordinateFrame = CoordType.AxisXYScale
                            li65.IsClippedToChartRect = True
                            Zg1.GraphPane.GraphObjList.Add(li65)
                            dampdruk_tekst(x) = New TextObj("17.6", 131, grafiek_min + 3)
                        End If
                    Case 180
                        Dim li66 As LineObj
                        ' 18 kPa at 134.4 is the highest case. x from 182 to 200 matches nothing
                        ' and draws no line.
                        li66 = New LineObj(Color.Black, 134.4, grafiek_max, 134.4, grafiek_min)
                        li66.Location.CoordinateFrame = CoordType.AxisXYScale
                        li66.IsClippedToChartRect = True
                        Zg1.GraphPane.GraphObjList.Add(li66)
                        dampdruk_tekst(x) = New TextObj("18", 134.4, grafiek_min + 3)
                End Select
                ' From here to the end of the loop body the code is outside the Select. It runs on
                ' every x from 0 to 200 and works on whatever label is stored in dampdruk_tekst(x)
                ' for that index. Each label is turned by -20 degrees.
                dampdruk_tekst(x).FontSpec.Angle = -20
                ' Left alignment anchors the start of the text at the line's x position, so each
                ' label runs to the right of its line. Centre vertical alignment centres the text
                ' on y = grafiek_min + 3.
                dampdruk_tekst(x).Location.AlignH = AlignH.Left
                dampdruk_tekst(x).Location.AlignV = AlignV.Center
                ' Hiding the border leaves only the rotated text beside the line, with no frame
                ' around it.
                dampdruk_tekst(x).FontSpec.Border.IsVisible = False 'd tekst rechthoek niet zichtbaar
                ' Labels are clipped like the lines, so a label whose line lies outside the chart
                ' rectangle is hidden too.
                dampdruk_tekst(x).IsClippedToChartRect = True
                ' Each pass appends the label to the pane's list after its line, so the list grows
                ' on every call of this method.
                Zg1.GraphPane.GraphObjList.Add(dampdruk_tekst(x))
            Next
        End If
    End Sub
End Class
