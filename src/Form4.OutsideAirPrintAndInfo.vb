' Event handlers for the mixed-air unit form: scrollbars turn their integer positions into scaled
' values, store them in shared form fields or objects, and write them to labels. The outside-air
' sliders change obj_buiten, call its berekening with the object's current values, then refresh
' the display through tekst_bunit. Painting and the Info button both switch on the heat-recovery
' choice in Cbo_wtw_k. Printing runs in a fixed order: CaptureScreen fills memoryImage, and only
' then does Print raise PrintPage, which draws that bitmap.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports ZedGraph
Imports ZedGraph.ZedGraphControl

Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    Private Sub hsb_flow_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsb_flow.Scroll
        ' The slider position is tenths of kg/s for supply flow, while hsb_kleppen is a percentage
        ' of that flow that is recirculated.
        qm_toev = hsb_flow.Value / 10
        fra_qm_toev.Text = qm_toev & " kg /s"
        ' Example: flow 50 and kleppen 30 give qm_toev 5, qm_rec 30/1000*50 = 1.5 and qm_buit
        ' 70/1000*50 = 3.5, so recirculated plus outside air equals supply.
        qm_rec = hsb_kleppen.Value / 1000 * hsb_flow.Value
        lbl_qm_rec.Text = qm_rec & " kg/s"
        qm_buit = (100 - hsb_kleppen.Value) / 1000 * hsb_flow.Value
        lbl_qm_buit.Text = qm_buit & " kg /s"
        ' kg/s becomes m³/s by dividing by 1.2 kg/m³, so 3.5 kg/s shows 2.92 m³/s and 10500 m³/h.
        lbl_qm_buit_m3.Text = Math.Round(qm_buit / 1.2, 2) & " m³/s"
        lbl_qm_buit_m3_h.Text = Math.Round(qm_buit / 1.2 * 3600, 2) & " m³/h"
        ' Exhaust flow uses the same formula as outside air, so the two always show equal values.
        qm_afv = (100 - hsb_kleppen.Value) / 1000 * hsb_flow.Value
        lbl_qm_afv.Text = qm_afv & " kg /s"
        lbl_qm_afv_m3.Text = Math.Round(qm_afv / 1.2, 2) & " m³/s"
        lbl_qm_afv_m3_h.Text = Math.Round(qm_afv / 1.2 * 3600, 2) & " m³/h"
        qm_toev_m3 = Math.Round(qm_toev / 1.2, 2)
        qm_toev_m3_h = Math.Round(qm_toev / 1.2 * 3600, 2)
        Lbl_qm_toev_m3.Text = qm_toev_m3 & " m³/s"
        Lbl_qm_toev_m3_h.Text = qm_toev_m3_h & " m³/h"
    End Sub

    Private Sub Form4_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Indexes 0, 2, 4 and 5 share the same duct drawing; an index of -1 or above 8 draws
        ' nothing.
        Select Case Cbo_wtw_k.SelectedIndex
            Case 0
                teken_kanalen_wtw()
            Case 1
                teken_kanalen_kruisstroom()
            Case 2
                teken_kanalen_wtw()
            Case 3
                teken_kanalen_kantherm()
            Case 4
                teken_kanalen_wtw()
            Case 5
                teken_kanalen_wtw()
            Case 6
                teken_kanalen_warmtepomp_warmtewisselaar_hoog_rendement()
            Case 7
                teken_kanalen_warmtepomp_warmtewisselaar_adiab_koeling()
            Case 8
                teken_kanalen_evmelor_dehumidification_before_heat_cold_regain()
        End Select
    End Sub

    Private Sub Hsb_tw_v_rendement_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Hsb_tw_v_rendement.Scroll
        ' Stored as a whole percentage straight from the slider, with no scaling.
        tw_v_rend = Hsb_tw_v_rendement.Value
        Lbl_tw_v_rend.Text = "tw_H2O " & tw_v_rend & "%"
    End Sub

    'form helemaal herschalen
    Private Sub Form4_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged

        ' Widths are fractions of munits; Width is an Integer, so the Double result is rounded,
        ' e.g. munits 1100 gives 37 for /30, 69 for /16 and 100 for /11.
        Me.kleppen_1.Width = Me.munits.Width / 30
        Me.kleppen_2.Width = Me.munits.Width / 30
        Me.GroupBox3.Width = Me.munits.Width / 30
        Me.GroupBox5.Width = Me.munits.Width / 30
        Me.fra_unit1a.Width = Me.munits.Width / 16

        Me.fra_unit2a.Width = Me.munits.Width / 16
        Me.fra_unit2b.Width = Me.munits.Width / 16
        Me.munit3.Width = Me.munits.Width / 11
        Me.fra_unit3.Width = Me.munits.Width / 16
        Me.munit4.Width = Me.munits.Width / 11
        Me.fra_unit4.Width = Me.munits.Width / 16
        Me.munit5.Width = Me.munits.Width / 11
        Me.munit6a.Width = Me.munits.Width / 11
        Me.fra_qm_toev.Width = Me.munits.Width / 11
        Me.fra_room.Width = Me.munits.Width / 11
        Me.fra_unit5.Width = Me.munits.Width / 16
        Me.fra_unit6b.Width = Me.munits.Width / 16
        Me.fra_unit7a.Width = Me.munits.Width / 16
        Me.fra_unit7b.Width = Me.munits.Width / 16
        ' posities achtergrond-foto's op de munit2
        ' zet de plaatjes in het groupbox-gebied

        Me.munit3_pic.Left = 0.5 * Me.munit3.Width - 0.5 * Me.munit3_pic.Width
        ' With the line above, each picture is centred horizontally in its group box and placed
        ' one pixel below that box's combo box.
        Me.munit3_pic.Top = Me.Cbo_unit3.Top + Me.Cbo_unit3.Height + 1
        Me.munit4_pic.Left = 0.5 * Me.munit4.Width - 0.5 * Me.munit4_pic.Width
        Me.munit4_pic.Top = Me.Cbo_unit4.Top + Me.Cbo_unit4.Height + 1
        Me.munit5_pic.Left = 0.5 * Me.munit5.Width - 0.5 * Me.munit5_pic.Width
        Me.munit5_pic.Top = Me.Cbo_unit5.Top + Me.Cbo_unit5.Height + 1
    End Sub




    'BUITEN
    Private Sub hsb_mb_t_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsb_mb_t.Scroll
        ' The slider holds tenths of a degree, so position 215 gives 21.5.
        obj_buiten.temp = hsb_mb_t.Value / 10
        obj_buiten.berekening(obj_buiten.luchtdruk, obj_buiten.temp, obj_buiten.rel_vocht, obj_buiten.abs_vocht, obj_munit1a.ntb, obj_buiten.enthalpie)
        tekst_bunit()

    End Sub
    Private Sub hsb_mb_rv_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsb_mb_rv.Scroll
        ' Relative humidity is kept as a fraction: position 65 gives 0.65.
        obj_buiten.rel_vocht = hsb_mb_rv.Value / 100
        obj_buiten.berekening(obj_buiten.luchtdruk, obj_buiten.temp, obj_buiten.rel_vocht, obj_buiten.abs_vocht, obj_munit1a.ntb, obj_buiten.enthalpie)

        tekst_bunit()
    End Sub


    Private Sub hsb_mb_ld_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsb_mb_ld.Scroll
        obj_buiten.hoogte = hsb_mb_ld.Value
        ' ntb and abs_vocht are zeroed before berekening runs. The pressure then follows from
        ' height as 1013 minus height/9.6, rounded to one decimal, so 480 m gives 963.0 mbar.
        obj_buiten.ntb = 0
        obj_buiten.abs_vocht = 0
        'luchtdruk is functie van hoogte
        obj_buiten.luchtdruk = Math.Round(1013 - obj_buiten.hoogte / 9.6, 1)
        obj_buiten.berekening(obj_buiten.luchtdruk, obj_buiten.temp, obj_buiten.rel_vocht, obj_buiten.abs_vocht, obj_munit1a.ntb, obj_buiten.enthalpie)

        Me.Text = str_versie & "Mixed_air_units         " & str_hoogte & " " & obj_buiten.hoogte & "  M        " & str_luchtdruk & obj_buiten.luchtdruk & " mBar "
        ' Changing altitude hides the pump, heat pump and heat-wheel controls.
        mpomp.Visible = False
        warmtepomp.Visible = False
        mwarmtewiel.Visible = False

        tekst_bunit()
    End Sub


    'printen

    Private Sub Btn_print_screen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_print_screen.Click

        Call CaptureScreen()
        ' CaptureScreen must run before Print, because PrintPage draws whatever memoryImage holds
        ' at that moment.
        PrintDocument1.DefaultPageSettings.Landscape = True
        Me.PrintDocument1.Print()
    End Sub

    Private Sub CaptureScreen()

        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        ' The previous capture is disposed before replacing it, so repeated prints do not keep old
        ' bitmaps alive.
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        ' The bitmap is sized to the whole form, but only the client area is copied into it.
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        Dim dc1 As IntPtr = myGraphics.GetHdc
        Dim dc2 As IntPtr = memoryGraphics.GetHdc
        ' Copies the form's on-screen pixels from its device context into the bitmap's device
        ' context.
        BitBlt(dc2, 0, 0, Me.ClientRectangle.Width, Me.ClientRectangle.Height, dc1, 0, 0, 13369376)
        ' Each HDC is released before its Graphics is disposed, because a Graphics cannot be used
        ' or cleanly disposed while its HDC is held.
        myGraphics.ReleaseHdc(dc1)
        memoryGraphics.ReleaseHdc(dc2)
        myGraphics.Dispose()
        memoryGraphics.Dispose()

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Drawn at the page origin at the bitmap's own size; HasMorePages stays at its default
        ' False, so exactly one page prints.
        e.Graphics.DrawImage(memoryImage, 0, 0)
    End Sub

    Private Sub Hsb_wtw_w_cop_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Hsb_wtw_w_cop.Scroll
        ' The slider holds tenths, so position 35 sets a cop of 3.5.
        Me.obj_wtw_b.cop = Hsb_wtw_w_cop.Value / 10
        Me.lbl_wtw_w_cop.Text = "cop=" & Hsb_wtw_w_cop.Value / 10
    End Sub


    Private Sub Hsb_wtw_w_koelen_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Hsb_wtw_w_koelen.Scroll
        Me.obj_wtw_a.waarde = Hsb_wtw_w_koelen.Value / 10
        Me.lbl_wtw_w_koelen.Text = "Cool: " & Hsb_wtw_w_koelen.Value / 10
    End Sub




    Private Sub hsb_wtw_1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsb_wtw_1.Scroll
        ' Efficiency is stored as a whole percentage.
        wtw_rendement_1 = hsb_wtw_1.Value
        Me.fra_wtw_1.Text = hsb_wtw_1.Value & "% "
    End Sub

    Private Sub hsb_wtw_2_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsb_wtw_2.Scroll
        wtw_rendement_2 = Me.hsb_wtw_2.Value
        Me.fra_wtw_2.Text = Me.hsb_wtw_2.Value & "% "
    End Sub
    Private Sub wis_objecten()
        ' Only hides controls and makes none visible, so any caller must show afterwards the
        ' controls its chosen layout needs.
        fra_wtw_1.Visible = False
        fra_wtw_2.Visible = False
        fra_unit1a.Visible = False
        fra_unit1b.Visible = False
        fra_unit2a.Visible = False
        fra_unit3.Visible = False
        fra_unit4.Visible = False
        fra_unit5.Visible = False
        fra_unit6b.Visible = False
        fra_unit7a.Visible = False
        fra_unit7b.Visible = False

        fra_wtw_1.Visible = False
        fra_wtw_2.Visible = False
        fra_wtw_T.Visible = False
        fra_wtw_a.Visible = False
        GroupBox3.Visible = False
        GroupBox5.Visible = False

        Hsb_tw_v_rendement.Visible = False
        Hsb_wtw_w_cop.Visible = False
        Hsb_wtw_w_koelen.Visible = False
        hsb_kleppen.Visible = False
        Hsb_wtw_w.Visible = False

        kleppen_1.Visible = False
        kleppen_2.Visible = False
        kleppen_3.Visible = False
        lbl_UNIT7b_kw.Visible = False
        lbl_condensor.Visible = False
        lbl_conden.Visible = False
        lbl_compres.Visible = False
        lbl_e_input.Visible = False
        lbl_e_input2.Visible = False
        lbl_evapora.Visible = False
        lbl_evaporator.Visible = False
        lbl_kw_1.Visible = False
        lbl_kw_2.Visible = False
        lbl_klep_servo.Visible = False
        lbl_MBUNIT_ekj.Visible = False
        lbl_wtw_waarde.Visible = False
        lbl_wtw_w_cop.Visible = False
        lbl_wtw_w_koelen.Visible = False
        Lbl_tw_v_rend.Visible = False
        lbl_v_terug.Visible = False

        Lbl_UNIT2b_kw.Visible = False
        Lbl_UNIT2b_ld.Visible = False
        lbl_UNIT7b_kw.Visible = False

        Lbl_UNIT7b_Con.Visible = False
        Lbl_UNIT_kw.Visible = False
        Lbl_UNIT_t1.Visible = False

        lbl_qm_buit.Visible = False
        lbl_qm_buit_m3.Visible = False
        lbl_qm_buit_m3_h.Visible = False
        munit3.Visible = False
        munit4.Visible = False
        munit5.Visible = False
        munit6a.Visible = False

        Pbx_compressor.Visible = False
        Pbx_condensor.Visible = False
        Pbx_evaporator.Visible = False
        pbx_heatpump.Visible = False
        pbx_heatpump2.Visible = False
        pbx_k_wtw.Visible = False
        pbx_kantherm.Visible = False
        pbx_munit1_c.Visible = False
        pbx_munit7b_c.Visible = False
        Pbx_unit2b.Visible = False
        Pbx_unit7b.Visible = False
        pbx_plus.Visible = False
        pbx_min.Visible = False

    End Sub

    Private Sub Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Info.Click

        ' Each click creates a new modeless info window, so several may be open at once; indexes
        ' outside 0 to 8 open nothing.
        Select Case Me.Cbo_wtw_k.SelectedIndex
            Case 0
                Dim frm_inf As New info_twincoil
                frm_inf.Show()
            Case 1

                Dim frm_inf As New info_kruisstroomwisselaar
                frm_inf.Show()
            Case 2
                Dim frm_inf As New info_warmtewiel
                frm_inf.Show()
            Case 3
                Dim frm_inf As New info_kantherm
                frm_inf.Show()
            ' All four heat-pump variants share one info form.
            Case 4, 5, 6, 7
                Dim frm_inf As New info_warmtepomp
                frm_inf.Show()
            Case 8
                Dim frm = New Info_evmelor
                frm.Show()

        End Select
    End Sub
End Class
