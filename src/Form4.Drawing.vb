' Draws air-duct flow diagrams as chains of arrows straight onto a control's surface through
' CreateGraphics, so nothing drawn is kept when that control repaints. Each of the three chain
' routines works through the shared x1, y1, x2, y2 fields: a segment is drawn, then its end is
' copied into the start of the next, so the order of assignments decides the path. Coordinates
' come from the current Left, Top, Width and Height of the frames on the form. Small helpers each
' make a pen and a Graphics object, draw one shape and dispose the Graphics, and wis_frame wipes
' munits back to white.
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    Private Sub teken_kanalen_warmtepomp_warmtewisselaar_hoog_rendement()
        x1 = mbuitenunit.Left + mbuitenunit.Width
        ' The upper run sits at half of mbuitenunit's height measured from zero, not from its Top,
        ' so a height of 100 puts it at y = 50.
        y1 = 0.5 * Me.mbuitenunit.Height
        x2 = Me.kleppen_1.Left
        y2 = y1
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        x2 = Me.fra_unit1a.Left - 10
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y1 = 0.5 * Me.mbuitenunit.Height
        ' The y changes as well as the x, so this segment runs diagonally from the upper run down
        ' to the middle of munit3.
        x2 = Me.fra_unit2a.Left + Me.fra_unit2a.Width + 10
        y2 = Me.munit3.Top + 0.5 * Me.munit3.Height
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y1 = y2
        x2 = Me.fra_unit3.Left + Me.fra_unit3.Width + 10
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y1 = y2
        ' Only y changes, so this segment is vertical and climbs back to the upper run at the same
        ' x.
        y2 = 0.5 * Me.mbuitenunit.Height
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y1 = y2
        x2 = Me.fra_unit6b.Left + Me.fra_unit6b.Width + 10
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y1 = y2
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y1 = y2
        x2 = Me.fra_unit7a.Left - 10
        ' This segment ends level with the middle of fra_unit8, just left of fra_unit7a.
        y2 = Me.fra_unit8.Top + 0.5 * Me.fra_unit8.Height
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y1 = y2
        x2 = Me.fra_unit8.Left + Me.fra_unit8.Width
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)

        'teken verdamper
        xs = Me.fra_unit7a.Left + 0.5 * (Me.fra_unit2a.Left - Me.fra_unit7a.Left + Me.fra_unit7a.Width)
        ' This is the midpoint of the upper run and munit3's middle: a height of 100 gives 50, and
        ' munit3 at Top 200 with Height 40 gives 220, so ys = 135.
        ys = 0.5 * (0.5 * Me.mbuitenunit.Height + Me.munit3.Top + 0.5 * Me.munit3.Height)
        x1 = xs
        x2 = xs + 40
        y1 = ys - 40
        y2 = ys
        ' The helper takes width and height, so this 80 by 80 square spans xs−40 to xs+40 and
        ' ys−40 to ys+40, centred on (xs, ys). The x2 and y2 set just above are not used here.
        Call teken_vierkant_zwart(munits, x1 - 40, y1, 80, 80)
    End Sub
    ''' <summary>
    ''' Follows the same chain as the routine above, but the first run reaches past the right side
    ''' of fra_unit1a, and the path bends around fra_qm_toev and fra_unit4 instead of fra_unit3 and
    ''' fra_unit6b.
    ''' </summary>
    Private Sub teken_kanalen_warmtepomp_warmtewisselaar_adiab_koeling()
        x1 = mbuitenunit.Left + mbuitenunit.Width
        y1 = 0.5 * Me.mbuitenunit.Height
        x2 = Me.kleppen_1.Left
        y2 = y1
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        x2 = Me.fra_unit1a.Left + Me.fra_unit1a.Width + 10
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y1 = 0.5 * Me.mbuitenunit.Height
        x2 = Me.fra_unit2a.Left + Me.fra_unit2a.Width + 10
        y2 = Me.munit3.Top + 0.5 * Me.munit3.Height
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y1 = y2
        x2 = Me.fra_qm_toev.Left + Me.fra_qm_toev.Width + 20
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y1 = y2
        y2 = 0.5 * Me.mbuitenunit.Height
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y1 = y2
        x2 = Me.fra_unit4.Left - 20
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y1 = y2
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y1 = y2
        x2 = Me.fra_unit7a.Left - 10
        y2 = Me.fra_unit8.Top + 0.5 * Me.fra_unit8.Height
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y1 = y2
        x2 = Me.fra_unit8.Left + Me.fra_unit8.Width
        Call teken_pijl_blauw(munits, x1, y1, x2, y2)

        'teken verdamper
        xs = Me.fra_unit7a.Left + 0.5 * (Me.fra_unit2a.Left - Me.fra_unit7a.Left + Me.fra_unit7a.Width)
        ys = 0.5 * (0.5 * Me.mbuitenunit.Height + Me.munit3.Top + 0.5 * Me.munit3.Height)
        x1 = xs
        x2 = xs + 40
        y1 = ys - 40
        y2 = ys
        Call teken_vierkant_zwart(munits, x1 - 40, y1, 80, 80)
    End Sub
    Sub teken_kanalen_evmelor_dehumidification_before_heat_cold_regain()
        ' The chain starts at the bottom middle of mbuitenunit and first runs straight down to the
        ' middle height of fra_unit1a.
        x1 = Me.mbuitenunit.Left + 0.5 * Me.mbuitenunit.Width
        y1 = Me.mbuitenunit.Top + Me.mbuitenunit.Height
        x2 = x1
        y2 = Me.fra_unit1a.Top + 0.5 * Me.fra_unit1a.Height
        Call Me.teken_pijl_blauw(munits, x1, y1, x2, y2)
        x2 = Me.fra_unit1a.Left - 10
        y1 = y2
        Call Me.teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        x2 = Me.fra_unit2a.Left + Me.fra_unit2a.Width + 10
        y2 = Me.fra_unit2a.Top + 0.5 * Me.fra_unit1a.Height
        Call Me.teken_pijl_blauw(munits, x1, y1, x2, y2)

        y1 = y2
        x1 = x2
        x2 = Me.fra_unit2b.Left - 10
        Call Me.teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        ' Only y changes from the previous end, so this segment rises vertically at fra_unit2b's
        ' left edge before the path turns back left.
        y2 = Me.fra_unit1a.Top + 0.5 * Me.fra_unit1a.Height
        Call Me.teken_pijl_blauw(munits, x1, y1, x2, y2)
        y1 = y2
        x2 = Me.fra_unit2a.Left + Me.fra_unit2a.Width + 10
        Call Me.teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        x2 = Me.fra_unit1a.Left - 10
        y2 = Me.fra_unit3.Top + 0.5 * Me.fra_unit3.Height
        Call Me.teken_pijl_blauw(munits, x1, y1, x2, y2)

        y1 = y2
        x1 = x2
        ' The path moves to the horizontal middle of fra_unit8 and later returns there, so the
        ' last segment drops vertically from that x.
        x2 = Me.fra_unit8.Left + 0.5 * Me.fra_unit8.Width
        Call Me.teken_pijl_blauw(munits, x1, y1, x2, y2)

        x1 = x2
        y2 = Me.fra_unit4.Top + 0.5 * Me.fra_unit4.Height
        x2 = Me.fra_unit4.Left - 10
        Call Me.teken_pijl_blauw(munits, x1, y1, x2, y2)
        y1 = y2
        x1 = x2
        x2 = Me.fra_qm_toev.Left + Me.fra_qm_toev.Width + 10
        Call Me.teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        y2 = Me.munit6a.Top + 0.5 * Me.munit6a.Height
        Call Me.teken_pijl_blauw(munits, x1, y1, x2, y2)
        y1 = y2
        x2 = Me.fra_unit5.Left - 10
        Call Me.teken_pijl_blauw(munits, x1, y1, x2, y2)
        x1 = x2
        x2 = Me.fra_unit8.Left + 0.5 * Me.fra_unit8.Width
        y2 = Me.fra_unit4.Top + 0.5 * Me.fra_unit4.Height
        Call Me.teken_pijl_blauw(munits, x1, y1, x2, y2)

        x1 = x2
        y1 = y2
        ' The chain ends at the bottom edge of fra_unit8.
        y2 = Me.fra_unit8.Top + Me.fra_unit8.Height
        Call Me.teken_pijl_blauw(munits, x1, y1, x2, y2)
    End Sub

    ''' <summary>
    ''' Clears the whole munits surface, so every arrow and square drawn there must be drawn again
    ''' afterwards.
    ''' </summary>
    Sub wis_frame()
        Dim g As Graphics = munits.CreateGraphics()
        g.Clear(Color.White)
        g.Dispose()
    End Sub
    ''' <summary>
    ''' The lijn helpers always draw on munits, while the pijl, vierkant and cirkel helpers draw on
    ''' whichever control is passed as teken_frame.
    ''' </summary>
    Sub teken_lijn_zwart(ByVal x1, ByVal y1, ByVal x2, ByVal y2)
        Dim l1 As New Pen(Color.Black, 2)
        Dim g As Graphics = munits.CreateGraphics()
        g.DrawLine(l1, x1, y1, x2, y2)
        g.Dispose()
    End Sub
    Sub teken_lijn_wit(ByVal x1, ByVal y1, ByVal x2, ByVal y2)
        Dim l1 As New Pen(Color.White, 2)
        Dim g As Graphics = munits.CreateGraphics()
        g.DrawLine(l1, x1, y1, x2, y2)
        g.Dispose()
    End Sub
    Sub teken_lijn_blauw(ByVal x1, ByVal y1, ByVal x2, ByVal y2)
        Dim l1 As New Pen(Color.Blue, 2)
        Dim g As Graphics = munits.CreateGraphics()
        g.DrawLine(l1, x1, y1, x2, y2)
        g.Dispose()
        l1.Dispose()
    End Sub
    Sub teken_lijn_rood(ByVal x1, ByVal y1, ByVal x2, ByVal y2)
        Dim l1 As New Pen(Color.Red, 3)
        Dim g As Graphics = munits.CreateGraphics()
        g.DrawLine(l1, x1, y1, x2, y2)
        g.Dispose()
    End Sub
    Sub teken_lijn_grijs(ByVal x1, ByVal y1, ByVal x2, ByVal y2)
        Dim l1 As New Pen(Color.LightGray, 2)
        Dim g As Graphics = munits.CreateGraphics()
        g.DrawLine(l1, x1, y1, x2, y2)
        g.Dispose()
    End Sub
    ''' <summary>
    ''' The parameters have no type, so they are Object and CreateGraphics is bound at run time. The
    ''' ArrowAnchor cap puts the arrowhead at (x2, y2), so each segment points in the direction of
    ''' travel.
    ''' </summary>
    Sub teken_pijl_blauw(ByVal teken_frame, ByVal x1, ByVal y1, ByVal x2, ByVal y2)
        Dim l2 As New Pen(Color.BlueViolet, 5)
        l2.EndCap = Drawing2D.LineCap.ArrowAnchor
        Dim g2 As Graphics = teken_frame.CreateGraphics()
        g2.DrawLine(l2, x1, y1, x2, y2)
        g2.Dispose()
        l2.Dispose()
    End Sub
    Sub teken_pijl_rood(ByVal teken_frame, ByVal x1, ByVal y1, ByVal x2, ByVal y2)
        Dim l2 As New Pen(Color.Red, 3)
        l2.EndCap = Drawing2D.LineCap.ArrowAnchor
        Dim g2 As Graphics = teken_frame.CreateGraphics()
        g2.DrawLine(l2, x1, y1, x2, y2)
        g2.Dispose()
        l2.Dispose()
    End Sub
    ''' <summary>
    ''' DrawRectangle reads the third and fourth arguments as width and height, not as a second
    ''' corner.
    ''' </summary>
    Sub teken_vierkant(ByVal teken_frame, ByVal x1, ByVal y1, ByVal x2, ByVal y2)
        Dim l1 As New Pen(Color.BlueViolet, 5)
        Dim g As Graphics = teken_frame.CreateGraphics()
        g.DrawRectangle(l1, x1, y1, x2, y2)
        g.Dispose()
    End Sub
    Sub teken_vierkant_zwart(ByVal teken_frame, ByVal x1, ByVal y1, ByVal x2, ByVal y2)
        Dim l1 As New Pen(Color.Black, 2)
        Dim g As Graphics = teken_frame.CreateGraphics()
        g.DrawRectangle(l1, x1, y1, x2, y2)
        g.Dispose()
        l1.Dispose()
    End Sub
    ''' <summary>
    ''' The ellipse fits the box at (x1, y1) with width x2 and height y2, so equal values draw a
    ''' circle.
    ''' </summary>
    Sub teken_cirkel_zwart(ByVal teken_frame, ByVal x1, ByVal y1, ByVal x2, ByVal y2)
        Dim l1 As New Pen(Color.Black, 5)
        Dim g As Graphics = teken_frame.CreateGraphics()
        g.DrawEllipse(l1, x1, y1, x2, y2)
        g.Dispose()
    End Sub
End Class
