' Mouse handling for a ZedGraph chart: each click snaps to the nearest point of Curve, stores its
' X/Y in tabellen, and draws a numbered label, plus an arrow from the previous entry on even
' numbers. Normal clicks append by advancing punt_teller. While flag_maak_nieuw_punt is set, one
' click overwrites the entry at nieuw_punt_teller, then hands over to flag_vul_nieuw_punt and
' rebuilds the overlays. Hovering reports the relative humidity read from the nearest curve's
' label. berekening turns temperature and humidity into vapour pressure (pd) and a rounded
' moisture ratio (my_av).
Imports System.Math
Imports ZedGraph
Partial Public Class grafiek
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The function never assigns a return value, so it returns False and ZedGraph still runs its
    ''' own mouse-down handling after this code.
    ''' </summary>
    Private Function Zg1_MouseDownEvent(ByVal sender As ZedGraph.ZedGraphControl, ByVal e As System.Windows.Forms.MouseEventArgs) As Boolean Handles Zg1.MouseDownEvent

        Dim myPoint As PointPair = New PointPair(e.X, e.Y)
        Dim myPane As GraphPane = sender.MasterPane.FindPane(myPoint)
        Dim index As Integer


        If flag_maak_nieuw_punt = True Then
            ' FindNearestPoint fills Curve and index by reference, so the lines below read the
            ' point that was actually hit; temp_grafiek and rv_grafiek then come from that point's
            ' Y and its curve's numeric label.
            If myPane.FindNearestPoint(myPoint, Curve, index) Then
                Lbl_status.Text = ""
                temp_grafiek = Curve.Points(index).Y
                rv_grafiek = CDbl(Curve.Label.Text)
                tabellen(nieuw_punt_teller).X_pos = Curve.Points(index).X
                tabellen(nieuw_punt_teller).Y_pos = Curve.Points(index).Y
                ' Labels alternate by parity. For example, count 3 puts "3" left of the point at
                ' 45°. Count 4 puts "4" right of the point at -45° and draws an arrow from entry 3
                ' to entry 4, so each even point closes a pair. Counts above 30 are stored but get
                ' no label.
                Select Case nieuw_punt_teller
                    Case 1, 3, 5, 7, 9, 11, 13, 15, 17, 19, 21, 23, 25, 27, 29
                        str_pt = nieuw_punt_teller.ToString
                        tekst(nieuw_punt_teller) = New TextObj(str_pt, CDbl(tabellen(nieuw_punt_teller).X_pos) - offset_x, tabellen(nieuw_punt_teller).Y_pos)
                        tekst(nieuw_punt_teller).FontSpec.Angle = 45
                        tekst(nieuw_punt_teller).FontSpec.IsBold = True
                        Zg1.GraphPane.GraphObjList.Add(tekst(nieuw_punt_teller))
                    Case 2, 4, 6, 8, 10, 12, 14, 16, 18, 20, 22, 24, 26, 28, 30
                        str_pt = nieuw_punt_teller.ToString
                        tekst(nieuw_punt_teller) = New TextObj(str_pt, CDbl(tabellen(nieuw_punt_teller).X_pos) + offset_x, tabellen(nieuw_punt_teller).Y_pos)
                        tekst(nieuw_punt_teller).FontSpec.Angle = -45
                        tekst(nieuw_punt_teller).FontSpec.IsBold = True
                        Zg1.GraphPane.GraphObjList.Add(tekst(nieuw_punt_teller))
                        pijl(nieuw_punt_teller) = New ArrowObj(Color.Black, 10, tabellen(nieuw_punt_teller - 1).X_pos, tabellen(nieuw_punt_teller - 1).Y_pos, _
                                                               tabellen(nieuw_punt_teller).X_pos, tabellen(nieuw_punt_teller).Y_pos)
                        Zg1.GraphPane.GraphObjList.Add(pijl(nieuw_punt_teller))
                End Select

            Else
                Lbl_status.Text = "You just clicked on the graph, but not on a Point"
            End If
            ' Clearing flag_maak_nieuw_punt limits this mode to one click; flag_vul_nieuw_punt
            ' signals that the replaced entry is ready for the next step.
            flag_maak_nieuw_punt = False
            flag_vul_nieuw_punt = True
            ' Clear removes every graph object, including the label and arrow just added. Only the
            ' routines for the ticked checkboxes and herstel_lijnen put overlays back.
            Zg1.GraphPane.GraphObjList.Clear()
            If chk_Enthalpie.Checked = True Then
                lijnen_enthalpie()
            End If
            If Chk_Soortelijke_massa.Checked = True Then
                lijnen_soortelijke_massa()
            End If
            If chk_wet_bulb.Checked = True Then
                lijnen_wet_bulb()
            End If
            If Chk_dampdruk.Checked = True Then
                lijnen_dampdruk()
            End If
            herstel_lijnen()
            Zg1.Refresh()
            herstel_lijnen()
        Else

            If myPane.FindNearestPoint(myPoint, Curve, index) Then
                Lbl_status.Text = ""
                temp_grafiek = Curve.Points(index).Y
                rv_grafiek = CDbl(Curve.Label.Text)
                'gevonden pt verwerken
                punt_teller = punt_teller + 1
                tabellen(punt_teller).X_pos = Curve.Points(index).X
                tabellen(punt_teller).Y_pos = Curve.Points(index).Y
                Select Case punt_teller
                    Case 1, 3, 5, 7, 9, 11, 13, 15, 17, 19, 21, 23, 25, 27, 29
                        str_pt = punt_teller.ToString
                        tekst(punt_teller) = New TextObj(str_pt, CDbl(tabellen(punt_teller).X_pos) - offset_x, tabellen(punt_teller).Y_pos)
                        tekst(punt_teller).FontSpec.Angle = 45
                        tekst(punt_teller).FontSpec.IsBold = True
                        Zg1.GraphPane.GraphObjList.Add(tekst(punt_teller))
                    Case 2, 4, 6, 8, 10, 12, 14, 16, 18, 20, 22, 24, 26, 28, 30
                        str_pt = punt_teller.ToString
                        tekst(punt_teller) = New TextObj(str_pt, CDbl(tabellen(punt_teller).X_pos) + offset_x, tabellen(punt_teller).Y_pos)
                        tekst(punt_teller).FontSpec.Angle = -45
                        tekst(punt_teller).FontSpec.IsBold = True
                        Zg1.GraphPane.GraphObjList.Add(tekst(punt_teller))
                        pijl(punt_teller) = New ArrowObj(Color.Black, 10, tabellen(punt_teller - 1).X_pos, tabellen(punt_teller - 1).Y_pos, _
                                                               tabellen(punt_teller).X_pos, tabellen(punt_teller).Y_pos)
                        Zg1.GraphPane.GraphObjList.Add(pijl(punt_teller))
                End Select
            Else
                Lbl_status.Text = "You just clicked on the graph, but not on a Point"
            End If
        End If
    End Function
    Private Function Zg1_MouseMoveEvent(ByVal sender As ZedGraph.ZedGraphControl, ByVal e As System.Windows.Forms.MouseEventArgs) As Boolean Handles Zg1.MouseMoveEvent
        Dim myPoint As PointPair = New PointPair(e.X, e.Y)
        Dim myPane As GraphPane = sender.MasterPane.FindPane(myPoint)
        Dim index As Integer


        If myPane.FindNearestPoint(myPoint, Curve, index) Then
            ' The curve's label holds its relative humidity, so hovering near any point shows that
            ' value followed by "% RV".
            Lbl_status.Text = CDbl(Curve.Label.Text).ToString & "% RV"
        End If

    End Function
    Private Sub Zg1_ZoomEvent(ByVal sender As ZedGraph.ZedGraphControl, ByVal oldState As ZedGraph.ZoomState, ByVal newState As ZedGraph.ZoomState) Handles Zg1.ZoomEvent

    End Sub

    Private Sub Zg1_ContextMenuBuilder(ByVal sender As ZedGraph.ZedGraphControl, ByVal menuStrip As System.Windows.Forms.ContextMenuStrip, ByVal mousePt As System.Drawing.Point, ByVal objState As ZedGraph.ZedGraphControl.ContextMenuObjectState) Handles Zg1.ContextMenuBuilder

    End Sub

    ''' <summary>
    ''' Results leave through the pd and my_av fields, because av is passed ByVal. ld is the total
    ''' pressure in the same units as p.
    ''' </summary>
    Sub berekening(ByVal ld As Double, ByVal temp As Double, ByVal rv As Double, ByVal av As Double)
        Dim p, alfa, ps, ss As Double
        ' alfa is 273.15 divided by the absolute temperature, and ss is its inverse. For example,
        ' 20 °C gives alfa ≈ 0.9318 and ss ≈ 1.0732.
        alfa = 273.15 / (273.15 + temp)
        ss = 1 / alfa

        ' Separate formulas are used at or above 0 and below 0. Log(x)/Log(10) is log10, so ps is
        ' the base-10 logarithm of the saturation pressure.
        If temp >= 0 Then

            ps = 10.79574 * (1 - alfa) - 5.028 * (Log(ss) / Log(10)) + 0.000150475 * (1 - 10 ^ -(8.2969 * (ss - 1))) + _
                  0.00042873 * (10 ^ (4.76955 * (1 - alfa)) - 1) - 0.213856
        Else

            ps = -9.096851 * (alfa - 1) - 3.56654 * (Log(alfa) / Log(10)) + 0.87682 * (1 - ss) - 0.213856
        End If
        p = 10 ^ ps
        ' rv multiplies p directly, so it scales the saturation pressure as given, without
        ' dividing by 100.
        pd = p * rv
        ' 0.622 is the water-to-dry-air molar mass ratio. For example, pd = 1 and ld = 101 give
        ' 0.00622, which becomes 6.22 after the ×1000 rounding below.
        av = 0.622 * pd / (ld - pd)
        av = Math.Round(av * 1000, 2)
        my_av = av
    End Sub


End Class
