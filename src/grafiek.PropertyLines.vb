' Draws the fixed reference lines of an enthalpy–moisture diagram for humid air onto the form's
' ZedGraph pane Zg1. It adds them as graph objects rather than as curves. Each routine builds
' LineObj segments with hard-coded endpoints in axis units, clips them to the chart rectangle and
' appends them to GraphObjList. Some routines also build TextObj labels kept in the class-level
' arrays ent_tekst, sm_tekst and wetbulb_tekst. The enthalpy and density routines both use the
' class-level counter x as their loop variable and reset it on entry, so they must run one after
' the other. Nothing here rescales the axes or forces a repaint, so the lines only land where
' intended when the axes cover these values.
Imports ZedGraph

Partial Public Class grafiek
    Inherits System.Windows.Forms.Form


    '************************************************************************************
    '* Enthalpie lijnen van het hxd diagram van humide lucht                            *
    '************************************************************************************
    Public Sub lijnen_enthalpie()

        ' Horizontal gap, in abscissa units, between a line's lower-right end point and the anchor
        ' of its label. For example, the -20 label is anchored at 0.6 + 0.1 = 0.7 on the same
        ' ordinate -21.4 as the line's end.
        Dim afstand_tot_lijn As Double = 0.1

        ' There is one local per low-enthalpy line, from -20 to 0 kJ/kg in steps of 5. Each line
        ' starts on the ordinate axis at its own value, such as (0, -20), and falls to the right.
        Dim lijn_0 As LineObj
        Dim lijn_05 As LineObj
        Dim lijn_1 As LineObj
        Dim lijn_2 As LineObj
        Dim lijn_3 As LineObj

        '***** lijnen -20, -15, -10, -5 en 0 kJ/kg droge lucht**********************************************
        lijn_0 = New LineObj(Color.Black, 0, -20, 0.6, -21.4) ' -20 kJ/kg
        ' AxisXYScale makes the constructor's (0, -20)–(0.6, -21.4) pair be read in axis user
        ' units. The segment therefore follows the axes when they are zoomed or rescaled, instead
        ' of staying at a fixed spot on the panel.
        lijn_0.Location.CoordinateFrame = CoordType.AxisXYScale
        ' Clipping keeps any part of the segment that lies outside the axis ranges from being
        ' drawn over the margins, titles and tick labels.
        lijn_0.IsClippedToChartRect = True
        ' Appending to GraphObjList is what makes the segment part of the pane. It appears on the
        ' next redraw of Zg1.
        Zg1.GraphPane.GraphObjList.Add(lijn_0)
        '********tekst plaatsen***********************
        ent_tekst(0) = New TextObj("-20", 0.6 + afstand_tot_lijn, -21.4)
        '**************************************************************************

        lijn_05 = New LineObj(Color.Black, 0, -15, 0.8, -17.1) ' -15 kJ/kg
        ' The same three steps of axis-unit coordinates, clipping and appending repeat for every
        ' segment in this file. Dropping the first would place the line in another coordinate
        ' frame.
        lijn_05.Location.CoordinateFrame = CoordType.AxisXYScale
        lijn_05.IsClippedToChartRect = True
        Zg1.GraphPane.GraphObjList.Add(lijn_05)
        '********tekst plaatsen***********************
        ent_tekst(1) = New TextObj("-15", 0.8 + afstand_tot_lijn, -17.1)
        '**************************************************************************

        lijn_1 = New LineObj(Color.Black, 0, -10, 1.2, -13) ' -10 kJ/kg
        ' The end points move further right as the enthalpy rises: 0.6, 0.8, 1.2, 1.7 and 2.3 for
        ' -20 through 0.
        lijn_1.Location.CoordinateFrame = CoordType.AxisXYScale
        lijn_1.IsClippedToChartRect = True
        Zg1.GraphPane.GraphObjList.Add(lijn_1)
        '********tekst plaatsen***********************
        ent_tekst(2) = New TextObj("-10", 1.2 + afstand_tot_lijn, -13)
        '**************************************************************************

        lijn_2 = New LineObj(Color.Black, 0, -5, 1.7, -9.1) ' -5 kJ/kg
        lijn_2.Location.CoordinateFrame = CoordType.AxisXYScale
        lijn_2.IsClippedToChartRect = True
        Zg1.GraphPane.GraphObjList.Add(lijn_2)
        '********tekst plaatsen***********************
        ent_tekst(3) = New TextObj("-5", 1.7 + afstand_tot_lijn, -9.1)
        '**************************************************************************

        lijn_3 = New LineObj(Color.Black, 0, 0, 2.3, -5.7) ' 0 kJ/kg
        ' The 0 kJ/kg line starts at the origin and falls to (2.3, -5.7). Its label is the one in
        ' this low group that carries the unit text.
        lijn_3.Location.CoordinateFrame = CoordType.AxisXYScale
        lijn_3.IsClippedToChartRect = True
        Zg1.GraphPane.GraphObjList.Add(lijn_3)
        '********tekst plaatsen***********************
        ent_tekst(4) = New TextObj("0 kJ/kg", 2.3 + afstand_tot_lijn, -5.7)
        '**************************************************************************

        '***** lijnen  gedefinieerd tussen de 45 en 170 kJ/kg droge lucht**********************************************
        x = 45 ' x neemt de h waarde van de lijnenreeks aan.

        ' ************************************************************
        Do
            ' x is both the loop counter and the enthalpy value of the line to draw. Only the
            ' multiples of 5 from 45 to 170 match a Case, so other values of x draw nothing.
            Select Case x
                ' Consecutive multiples of 5 alternate between two end ordinates. The 45, 55, …,
                ' 165 lines end at ordinate 40, and the 50, 60, …, 170 lines end at ordinate 38.
                ' In each family the end abscissa grows by roughly 3.9 to 4.0 per 10 kJ/kg.
                Case 45
                    Dim lijn_40_45 As LineObj
                    lijn_40_45 = New LineObj(Color.Black, 0, 45, 2.2, 40) ' 40 kJ/kg
                    lijn_40_45.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_40_45.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_40_45)
                ' Lines ending at ordinate 38 get a label with text x, anchored just right of the
                ' end point. For 50 the line runs (0, 50)–(4.9, 38) and the label sits at (4.9 +
                ' 0.1, 38) = (5.0, 38).
                Case 50
                    Dim lijn_38_40 As LineObj
                    lijn_38_40 = New LineObj(Color.Black, 0, 50, 4.9, 38) ' 38 kJ/kg
                    lijn_38_40.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_38_40.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_38_40)
                    ' The label is stored at index x, so each slot of ent_tekst corresponds to its
                    ' enthalpy value. The array must therefore accept indices up to at least 170.
                    ent_tekst(x) = New TextObj(x.ToString, 4.9 + afstand_tot_lijn, 38)
                Case 55
                    Dim lijn_45_50 As LineObj
                    lijn_45_50 = New LineObj(Color.Black, 0, 55, 5.9, 40) ' 40 kJ/kg
                    lijn_45_50.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_45_50.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_45_50)
                ' Example trace for 60: the line runs from (0, 60) to (8.8, 38) and its label is
                ' anchored at (8.9, 38), on the same baseline as the 50, 70 and later labels.
                Case 60
                    Dim lijn_38_40 As LineObj
                    lijn_38_40 = New LineObj(Color.Black, 0, 60, 8.8, 38) ' 38 kJ/kg
                    lijn_38_40.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_38_40.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_38_40)
                    ent_tekst(x) = New TextObj(x.ToString, 8.8 + afstand_tot_lijn, 38)
                Case 65
                    Dim lijn_40_45 As LineObj
                    lijn_40_45 = New LineObj(Color.Black, 0, 65, 9.9, 40) ' 40 kJ/kg
                    lijn_40_45.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_40_45.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_40_45)
                Case 70
                    Dim lijn_38_40 As LineObj
                    lijn_38_40 = New LineObj(Color.Black, 0, 70, 12.7, 38) ' 38 kJ/kg
                    lijn_38_40.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_38_40.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_38_40)
                    ent_tekst(x) = New TextObj(x.ToString, 12.7 + afstand_tot_lijn, 38)
                Case 75
                    Dim lijn_40_45 As LineObj
                    lijn_40_45 = New LineObj(Color.Black, 0, 75, 13.9, 40) ' 40 kJ/kg
                    lijn_40_45.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_40_45.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_40_45)
                Case 80
                    Dim lijn_38_40 As LineObj
                    lijn_38_40 = New LineObj(Color.Black, 0, 80, 16.6, 38) ' 38 kJ/kg
                    lijn_38_40.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_38_40.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_38_40)
                    ent_tekst(x) = New TextObj(x.ToString, 16.6 + afstand_tot_lijn, 38)
                ' Most lines ending at ordinate 40 get no label of their own. The exceptions are
                ' 85 and 105.
                Case 85
                    Dim lijn_40_45 As LineObj
                    lijn_40_45 = New LineObj(Color.Black, 0, 85, 17.8, 40) ' 40 kJ/kg
                    lijn_40_45.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_40_45.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_40_45)
                    ' This label is not at the line's end point (17.8, 40) but at (23.2, 27.1).
                    ' That point lies close to where the segment would be if it were continued
                    ' past its end: the slope is -45/17.8, which gives about 26.6 at abscissa
                    ' 23.1.
                    ent_tekst(x) = New TextObj(x.ToString, 23.1 + afstand_tot_lijn, 27.1)
                Case 90
                    Dim lijn_38_40 As LineObj
                    lijn_38_40 = New LineObj(Color.Black, 0, 90, 20.5, 38) ' 38 kJ/kg
                    lijn_38_40.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_38_40.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_38_40)
                    ent_tekst(x) = New TextObj(x.ToString, 20.5 + afstand_tot_lijn, 38)
                Case 95
                    Dim lijn_40_45 As LineObj
                    lijn_40_45 = New LineObj(Color.Black, 0, 95, 21.7, 40) ' 40 kJ/kg
                    lijn_40_45.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_40_45.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_40_45)
                Case 100
                    Dim lijn_38_40 As LineObj
                    lijn_38_40 = New LineObj(Color.Black, 0, 100, 24.5, 38) ' 38 kJ/kg
                    lijn_38_40.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_38_40.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_38_40)
                    ' The 100 line's label gets the " kJ/kg" suffix, matching the "0 kJ/kg" label
                    ' of the low group. The other labels show the bare number.
                    ent_tekst(x) = New TextObj(x.ToString & " kJ/kg", 24.5 + afstand_tot_lijn, 38)
                Case 105
                    Dim lijn_40_45 As LineObj
                    lijn_40_45 = New LineObj(Color.Black, 0, 105, 25.7, 40) ' 40 kJ/kg
                    lijn_40_45.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_40_45.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_40_45)
                    ' As with 85, this label lies near the line's continuation and not at its end
                    ' (25.7, 40). With slope -65/25.7, abscissa 29.4 gives about 30.6, close to
                    ' the stored 31.3.
                    ent_tekst(x) = New TextObj(x.ToString, 29.4 + afstand_tot_lijn, 31.3)
                Case 110
                    Dim lijn_38_40 As LineObj
                    lijn_38_40 = New LineObj(Color.Black, 0, 110, 28.4, 38) ' 38 kJ/kg
                    lijn_38_40.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_38_40.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_38_40)
                    ent_tekst(x) = New TextObj(x.ToString, 28.4 + afstand_tot_lijn, 38)
                Case 115
                    Dim lijn_40_45 As LineObj
                    lijn_40_45 = New LineObj(Color.Black, 0, 115, 29.7, 40) ' 40 kJ/kg
                    lijn_40_45.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_40_45.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_40_45)
                Case 120
                    Dim lijn_38_40 As LineObj
                    lijn_38_40 = New LineObj(Color.Black, 0, 120, 32.6, 38) ' 38 kJ/kg
                    lijn_38_40.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_38_40.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_38_40)
                    ent_tekst(x) = New TextObj(x.ToString, 32.6 + afstand_tot_lijn, 38)
                Case 125
                    Dim lijn_40_45 As LineObj
                    lijn_40_45 = New LineObj(Color.Black, 0, 125, 33.7, 40) ' 40 kJ/kg
                    lijn_40_45.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_40_45.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_40_45)
                Case 130
                    Dim lijn_38_40 As LineObj
                    lijn_38_40 = New LineObj(Color.Black, 0, 130, 36.4, 38) ' 38 kJ/kg
                    lijn_38_40.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_38_40.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_38_40)
                    ent_tekst(x) = New TextObj(x.ToString, 36.4 + afstand_tot_lijn, 38)
                Case 135
                    Dim lijn_40_45 As LineObj
                    lijn_40_45 = New LineObj(Color.Black, 0, 135, 37.5, 40) ' 40 kJ/kg
                    lijn_40_45.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_40_45.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_40_45)
                Case 140
                    Dim lijn_38_40 As LineObj
                    lijn_38_40 = New LineObj(Color.Black, 0, 140, 40.4, 38) ' 38 kJ/kg
                    lijn_38_40.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_38_40.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_38_40)
                    ent_tekst(x) = New TextObj(x.ToString, 40.4 + afstand_tot_lijn, 38)
                Case 145
                    Dim lijn_40_45 As LineObj
                    lijn_40_45 = New LineObj(Color.Black, 0, 145, 41.4, 40) ' 40 kJ/kg
                    lijn_40_45.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_40_45.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_40_45)
                Case 150
                    Dim lijn_38_40 As LineObj
                    lijn_38_40 = New LineObj(Color.Black, 0, 150, 44.1, 38) ' 38 kJ/kg
                    lijn_38_40.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_38_40.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_38_40)
                    ent_tekst(x) = New TextObj(x.ToString, 44.1 + afstand_tot_lijn, 38)
                Case 155
                    Dim lijn_40_45 As LineObj
                    lijn_40_45 = New LineObj(Color.Black, 0, 155, 45.4, 40) ' 40 kJ/kg
                    lijn_40_45.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_40_45.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_40_45)
                Case 160
                    Dim lijn_38_40 As LineObj
                    lijn_38_40 = New LineObj(Color.Black, 0, 160, 48.2, 38) ' 38 kJ/kg
                    lijn_38_40.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_38_40.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_38_40)
                    ent_tekst(x) = New TextObj(x.ToString, 48.2 + afstand_tot_lijn, 38)
                Case 165
                    Dim lijn_40_45 As LineObj
                    lijn_40_45 = New LineObj(Color.Black, 0, 165, 49.4, 40) ' 40 kJ/kg
                    lijn_40_45.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_40_45.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_40_45)
                Case 170
                    Dim lijn_38_40 As LineObj
                    lijn_38_40 = New LineObj(Color.Black, 0, 170, 52, 38) ' 38 kJ/kg
                    lijn_38_40.Location.CoordinateFrame = CoordType.AxisXYScale
                    lijn_38_40.IsClippedToChartRect = True
                    Zg1.GraphPane.GraphObjList.Add(lijn_38_40)
                    ' 170 is the last value that has a Case. For x from 171 up to the loop limit
                    ' 185, the Select matches nothing and no segment is added.
                    ent_tekst(x) = New TextObj(x.ToString, 52 + afstand_tot_lijn, 38)
            End Select
            '************************************************************************************
            '* Opmaak van de enthalpie lijn teksten                                             *
            '************************************************************************************
            ent_tekst(x).FontSpec.Angle = -70  'lijntekst onder een helling van 70 graden weergeven
            ' AlignH.Left with AlignV.Center makes the anchor point the middle of the text's left
            ' edge. The 0.1 offset is measured from that edge.
            ent_tekst(x).Location.AlignH = AlignH.Left
            ent_tekst(x).Location.AlignV = AlignV.Center
            ' Hiding the border leaves only the rotated glyphs over the grid of lines.
            ent_tekst(x).FontSpec.Border.IsVisible = False
            ' Clipping cuts labels off at the chart rectangle, so those near the plot edge do not
            ' spill over the axes.
            ent_tekst(x).IsClippedToChartRect = True
            ' Like the segments, a label only becomes visible once it is appended to GraphObjList.
            Zg1.GraphPane.GraphObjList.Add(ent_tekst(x))
            '************************************************************************************
            x = x + 1
        Loop Until x > 185      'doe dit tot x =185 en stoppen
    End Sub

    '************************************************************************************
    '* soortelijke massa lijnen (p) van het hxd diagram van humide lucht                *
    '************************************************************************************
    Public Sub lijnen_soortelijke_massa()

        ' x is reset to 0 because it is a class-level counter shared with the enthalpy routine,
        ' which leaves it at 186.
        x = 0
        ' Each pass constructs and appends all seven density segments and builds all seven labels,
        ' then styles and adds only label x. After the passes for x = 0 to 6, each label has been
        ' added once.
        Do

            Dim lijn_1_M As LineObj
            ' This is the top line of the family. It starts on the ordinate axis at 80.3 and falls
            ' to (126.2, 56.8). The lines labelled 1.05 to 1.30 start lower and are shorter, down
            ' to (0, 1)–(3.2, -2).
            lijn_1_M = New LineObj(Color.Black, 0, 80.3, 126.2, 56.8)
            lijn_1_M.Location.CoordinateFrame = CoordType.AxisXYScale
            lijn_1_M.IsClippedToChartRect = True
            Zg1.GraphPane.GraphObjList.Add(lijn_1_M)
            '********tekst plaatsen***********************
            sm_tekst(0) = New TextObj("p=1.00", 0.1, 80.3)

            Dim lijn_1_05_M As LineObj
            lijn_1_05_M = New LineObj(Color.Black, 0, 61.8, 80.1, 48.7)
            lijn_1_05_M.Location.CoordinateFrame = CoordType.AxisXYScale
            lijn_1_05_M.IsClippedToChartRect = True
            Zg1.GraphPane.GraphObjList.Add(lijn_1_05_M)
            '********tekst plaatsen***********************
            sm_tekst(1) = New TextObj("p=1.05", 0.1, 61.8)

            Dim lijn_1_1_M As LineObj
            lijn_1_1_M = New LineObj(Color.Black, 0, 47.8, 47.1, 39.1)
            lijn_1_1_M.Location.CoordinateFrame = CoordType.AxisXYScale
            lijn_1_1_M.IsClippedToChartRect = True
            Zg1.GraphPane.GraphObjList.Add(lijn_1_1_M)
            '********tekst plaatsen***********************
            sm_tekst(2) = New TextObj("p=1.1", 0.1, 47.8)

            Dim lijn_1_2_M As LineObj
            lijn_1_2_M = New LineObj(Color.Black, 0, 33.8, 26.2, 29.4)
            lijn_1_2_M.Location.CoordinateFrame = CoordType.AxisXYScale
            lijn_1_2_M.IsClippedToChartRect = True
            Zg1.GraphPane.GraphObjList.Add(lijn_1_2_M)
            '********tekst plaatsen***********************
            sm_tekst(3) = New TextObj("p=1.15", 0.1, 33.8)

            Dim lijn_1_3_M As LineObj
            ' The slope flattens and the length shrinks toward the bottom of the family. This line
            ' drops only 2.2 over 13.6, while the top one drops 23.5 over 126.2.
            lijn_1_3_M = New LineObj(Color.Black, 0, 21, 13.6, 18.8)
            lijn_1_3_M.Location.CoordinateFrame = CoordType.AxisXYScale
            lijn_1_3_M.IsClippedToChartRect = True
            Zg1.GraphPane.GraphObjList.Add(lijn_1_3_M)
            '********tekst plaatsen***********************
            sm_tekst(4) = New TextObj("p=1.20", 0.1, 21)

            Dim lijn_1_4_M As LineObj
            lijn_1_4_M = New LineObj(Color.Black, 0, 9.2, 6.8, 8)
            lijn_1_4_M.Location.CoordinateFrame = CoordType.AxisXYScale
            lijn_1_4_M.IsClippedToChartRect = True
            Zg1.GraphPane.GraphObjList.Add(lijn_1_4_M)
            '********tekst plaatsen***********************
            sm_tekst(5) = New TextObj("p=1.25", 0.1, 9.2)

            Dim lijn_1_5_M As LineObj
            lijn_1_5_M = New LineObj(Color.Black, 0, 1, 3.2, -2)
            lijn_1_5_M.Location.CoordinateFrame = CoordType.AxisXYScale
            lijn_1_5_M.IsClippedToChartRect = True
            Zg1.GraphPane.GraphObjList.Add(lijn_1_5_M)
            '********tekst plaatsen***********************
            sm_tekst(6) = New TextObj("p=1.30", 0.1, 1)

            ' Unlike the enthalpy labels, these stay horizontal. AlignV.Bottom puts the text's
            ' bottom at the anchor, so it sits just above the start of its line.
            sm_tekst(x).FontSpec.Angle = 0  'lijntekst
            sm_tekst(x).Location.AlignH = AlignH.Left
            sm_tekst(x).Location.AlignV = AlignV.Bottom
            sm_tekst(x).FontSpec.Border.IsVisible = False
            ' Clipping works as for the enthalpy labels: a label whose anchor falls outside the
            ' axis ranges is cut off at the chart rectangle.
            sm_tekst(x).IsClippedToChartRect = True
            Zg1.GraphPane.GraphObjList.Add(sm_tekst(x))

            ' x is incremented after the label is styled, so label x is handled on pass x. The
            ' loop stops once x reaches 7, which covers exactly the slots 0 to 6.
            x = x + 1
        Loop Until x > 6      'doe dit tot x=6 en stoppen

    End Sub

    ''' <summary>
    ''' Draws three blue wet-bulb segments, each running from the ordinate axis down to the right.
    ''' Blue separates them from the black enthalpy and density lines. This routine does not touch
    ''' the shared counter x, so its order relative to the other two does not matter.
    ''' </summary>
    Public Sub lijnen_wet_bulb()

        Dim j_wet_min_20 As LineObj
        ' The lowest segment runs from (0, 18) to (5.4, 5), a slope of about -2.4 in axis units.
        j_wet_min_20 = New LineObj(Color.Blue, 0, 18, 5.4, 5)
        ' It uses the same axis-unit frame and clipping as the black lines, so it moves with
        ' zooming and is cut off at the chart edge.
        j_wet_min_20.Location.CoordinateFrame = CoordType.AxisXYScale
        j_wet_min_20.IsClippedToChartRect = True
        Zg1.GraphPane.GraphObjList.Add(j_wet_min_20)
        '********tekst plaatsen***********************
        wetbulb_tekst(1) = New TextObj("p=1.00", 0, 40.3)


        Dim j_wet_0 As LineObj
        ' The middle segment runs from (0, 29) to (7.6, 10). It starts 11 units higher than the
        ' first and its slope is -2.5.
        j_wet_0 = New LineObj(Color.Blue, 0, 29, 7.6, 10)
        j_wet_0.Location.CoordinateFrame = CoordType.AxisXYScale
        j_wet_0.IsClippedToChartRect = True
        Zg1.GraphPane.GraphObjList.Add(j_wet_0)
        '********tekst plaatsen***********************
        wetbulb_tekst(2) = New TextObj("p=1.00", 0, 40.3)

        Dim j_wet_10 As LineObj
        ' The top segment runs from (0, 40.6) to (10.7, 15). Its slope is about -2.4, so all three
        ' segments run nearly parallel while ending further right as they rise.
        j_wet_10 = New LineObj(Color.Blue, 0, 40.6, 10.7, 15)
        j_wet_10.Location.CoordinateFrame = CoordType.AxisXYScale
        j_wet_10.IsClippedToChartRect = True
        Zg1.GraphPane.GraphObjList.Add(j_wet_10)
        '********tekst plaatsen***********************
        wetbulb_tekst(3) = New TextObj("p=1.00", 0, 40.3)

    End Sub

End Class
