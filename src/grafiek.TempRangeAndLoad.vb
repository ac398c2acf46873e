' Event handlers for a ZedGraph chart form that redraw a diagram when its inputs change. The
' altitude scrollbar and the range combo box both set shared fields, clear the graph objects and
' the twenty curve lists, call verwijder_lijnen then grafiek_data, and refresh Zg1. The range
' handler first replaces the whole pane through CreateGraph and SetSize. A timer adds numbered
' labels and arrows for loaded points once per load, gated by flag_loadfile and bounded by
' punt_teller.
Partial Public Class grafiek
    Inherits System.Windows.Forms.Form

    Private Sub hsb_luchtdruk_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)

        hoogte = hsb_druk.Value
        ' Pressure falls linearly by 1 mBar per 9.6 m from 1013: hoogte 960 gives 913, and 100 m
        ' gives 1002.58, which rounds to 1003.
        luchtdruk = Math.Round(1013 - (hoogte / 9.6), 0)
        ' ld is a tenth of the rounded pressure, so 913 becomes 91.3, and it is set before the
        ' redraw calls below.
        ld = luchtdruk / 10

        Zg1.GraphPane.Title.Text = "Mollier Diagram " & luchtdruk & " mBar" & str_hoogte & hoogte & " Meter "
        Lbl_air_pressure.Text = luchtdruk & " mBar" & str_hoogte & hoogte & " Meter "

        ' Clear the GraphObjList
        Zg1.GraphPane.GraphObjList.Clear()

        ' All twenty lists are emptied first, so contents from the previous pressure are not kept
        ' beside the new ones.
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

        ' verwijder_lijnen runs before grafiek_data, and the control is repainted only after both
        ' have finished.
        verwijder_lijnen()
        grafiek_data()

        Zg1.Refresh()


    End Sub

    Private Sub Cmb_temp_range_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_temp_range.SelectedIndexChanged

        ' Only index 4 changes settings; every other index shows a message and leaves the range
        ' fields as they were, yet the pane is still rebuilt below, as it is for an index of -1.
        Select Case Me.Cmb_temp_range.SelectedIndex

            Case 0

                MsgBox("Only working with the Prof Version     " & vbCrLf & _
                       "E mail info@mollier-diagram.example" & vbCrLf & _
                       "Web http://www.mollier-diagram.example", , str_versie)

            Case 1

                MsgBox("Only working with the Prof Version     " & vbCrLf & _
                               "E mail info@mollier-diagram.example" & vbCrLf & _
                               "Web http://www.mollier-diagram.example", , str_versie)

            Case 2

                MsgBox("Only working with the Prof Version     " & vbCrLf & _
                               "E mail info@mollier-diagram.example" & vbCrLf & _
                               "Web http://www.mollier-diagram.example", , str_versie)

            Case 3

                MsgBox("Only working with the Prof Version     " & vbCrLf & _
                               "E mail info@mollier-diagram.example" & vbCrLf & _
                               "Web http://www.mollier-diagram.example", , str_versie)

            Case 4

                ' Index 4 stores a 30 to 80 range and sets the label offset that the load timer
                ' uses to 1.2.
                grafiek_keuze = 5
                offset_x = 1.2
                ' Cleared as well as hidden, so the box cannot stay checked while out of view.
                chk_wet_bulb.Checked = False
                chk_wet_bulb.Visible = False

                grafiek_min = 30
                grafiek_max = 80

            Case 5
                MsgBox("Only working with the Prof Version     " & vbCrLf & _
                              "E mail info@mollier-diagram.example" & vbCrLf & _
                              "Web http://www.mollier-diagram.example", , str_versie)

            Case 6
                MsgBox("Only working with the Prof Version     " & vbCrLf & _
                               "E mail info@mollier-diagram.example" & vbCrLf & _
                               "Web http://www.mollier-diagram.example", , str_versie)

            Case 7

                MsgBox("Only working with the Prof Version     " & vbCrLf & _
                               "E mail info@mollier-diagram.example" & vbCrLf & _
                               "Web http://www.mollier-diagram.example", , str_versie)

            Case 8

                MsgBox("Only working with the Prof Version     " & vbCrLf & _
                               "E mail info@mollier-diagram.example" & vbCrLf & _
                               "Web http://www.mollier-diagram.example", , str_versie)


        End Select

        ' A fresh GraphPane drops everything on the old one before CreateGraph configures it and
        ' SetSize sizes it.
        zg1.GraphPane = New ZedGraph.GraphPane
        CreateGraph(zg1)
        SetSize()

        zg1.IsShowPointValues = True

        ' Clear the GraphObjList
        zg1.GraphPane.GraphObjList.Clear()
        ' With the count at zero, a later timer tick draws no labels or arrows until punt_teller
        ' is raised again.
        punt_teller = 0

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
        verwijder_lijnen()
        grafiek_data()

        zg1.Refresh()
        zg1.Show()


    End Sub

    ''' <summary>
    ''' Each grid handler copies its box state to one grid's visibility and calls Refresh, since the
    ''' change only shows after a repaint.
    ''' </summary>
    Private Sub Chk_X_minor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkb_X_minor.CheckedChanged
        If Chkb_X_minor.Checked Then
            Zg1.GraphPane.XAxis.MinorGrid.IsVisible = True
        Else
            Zg1.GraphPane.XAxis.MinorGrid.IsVisible = False
        End If

        Zg1.Refresh()
    End Sub

    Private Sub Chk_X_Major_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkb_X_Major.CheckedChanged
        If Chkb_X_Major.Checked Then
            Zg1.GraphPane.XAxis.MajorGrid.IsVisible = True
        Else
            Zg1.GraphPane.XAxis.MajorGrid.IsVisible = False
        End If

        Zg1.Refresh()

    End Sub

    Private Sub Chk_Y_minor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkb_Y_minor.CheckedChanged
        If Chkb_Y_minor.Checked Then
            Zg1.GraphPane.YAxis.MinorGrid.IsVisible = True
        Else
            Zg1.GraphPane.YAxis.MinorGrid.IsVisible = False
        End If

        Zg1.Refresh()

    End Sub

    Private Sub Chk_Y_Major_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkb_Y_Major.CheckedChanged
        If Chkb_Y_Major.Checked Then
            Zg1.GraphPane.YAxis.MajorGrid.IsVisible = True
        Else
            Zg1.GraphPane.YAxis.MajorGrid.IsVisible = False
        End If

        Zg1.Refresh()

    End Sub
    Private Sub timer_load_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_load.Tick

        ' Acts only while flag_loadfile is set; the flag is cleared at the end, so each load draws
        ' its labels once instead of on every tick.
        If flag_loadfile = True Then

            For i = 1 To punt_teller

                Lbl_status.Text = ""

                ' Odd points are labelled left of the point at 45 degrees, even points right at
                ' -45 degrees; only points 1 to 30 match a case, so higher points get no label.
                Select Case i
                    Case 1, 3, 5, 7, 9, 11, 13, 15, 17, 19, 21, 23, 25, 27, 29
                        str_pt = i.ToString
                        ' Example: with offset_x 1.2 and X_pos 20, an odd label sits at X 18.8 and
                        ' an even one at 21.2.
                        tekst(i) = New ZedGraph.TextObj(str_pt, tabellen(i).X_pos - offset_x, tabellen(i).Y_pos)
                        tekst(i).FontSpec.Angle = 45
                        tekst(i).FontSpec.IsBold = True
                        Zg1.GraphPane.GraphObjList.Add(tekst(i))

                    Case 2, 4, 6, 8, 10, 12, 14, 16, 18, 20, 22, 24, 26, 28, 30
                        str_pt = i.ToString
                        tekst(i) = New ZedGraph.TextObj(str_pt, tabellen(i).X_pos + offset_x, tabellen(i).Y_pos)
                        tekst(i).FontSpec.Angle = -45
                        tekst(i).FontSpec.IsBold = True
                        Zg1.GraphPane.GraphObjList.Add(tekst(i))

                        ' Each even point gets an arrow of size 10 from the point before it,
                        ' pairing 1 to 2, 3 to 4 and so on, with no arrow from 2 to 3; i is at
                        ' least 2 here, so tabellen(i - 1) exists.
                        pijl(i) = New ZedGraph.ArrowObj(Drawing.Color.Black, _
                                            10, _
                                            tabellen(i - 1).X_pos, _
                                            tabellen(i - 1).Y_pos, _
                                            tabellen(i).X_pos, _
                                            tabellen(i).Y_pos)

                        ' Add the ArrowObj to the GraphObjList
                        Zg1.GraphPane.GraphObjList.Add(pijl(i))

                End Select

            Next

            ' Both refresh routines run after all labels and arrows are added and before the
            ' control is repainted.
            ververs_lijnen_10()
            ververs_lijnen_20()


            Zg1.Refresh()
            Zg1.Show()


            Zg1.Refresh()
            Zg1.Show()
            flag_loadfile = False

        End If

    End Sub


    Private Sub Website_link_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Website_link.LinkClicked

        e.Link.Visited = True
        Dim s As String = CStr(e.Link.LinkData)
        If Not s Is Nothing Then
            If s.StartsWith("www") = True Then
                s = "http://" + s
            Else
                s = "mailto:" + s
            End If
            System.Diagnostics.Process.Start(s)
        End If


    End Sub

End Class
