' Positions the controls of Form4 for four unit models by assigning each control's Left and Top in
' pixels. Each position is derived from the edges of controls placed earlier in the same routine,
' so the order of the assignments matters. Controls a routine does not assign keep the position
' set by the designer or by the last layout that ran. Each routine ends by calling a
' teken_kanalen_ routine: the wtw one serves both wtw and warmtepomp_warmtewisselaar. The Integer
' Left and Top receive Double results such as 0.5 * Height, which VB rounds implicitly to the
' nearest value, with ties to even.
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

#Region "model afhankelijke posities"

    ''' <summary>
    ''' Positie van de diverse onderdelen afhankelijk van type model
    ''' </summary>
    Private Sub teken_model_wtw()
        ' mbuitenunit is pinned to the top-left corner first because every later position in the
        ' upper row is derived from its edges.
        mbuitenunit.Top = 0
        mbuitenunit.Left = 4
        ' Top = 0.5 * outer height - 0.5 * own height puts the middle of kleppen_1 at the middle
        ' of mbuitenunit, which sits at Top 0. For example, heights 200 and 60 give 100 - 30 = 70,
        ' and heights 101 and 20 give 40.5, which rounds to 40.
        kleppen_1.Top = 0.5 * mbuitenunit.Height - 0.5 * kleppen_1.Height
        kleppen_1.Left = mbuitenunit.Left + mbuitenunit.Width + 15
        GroupBox3.Top = 0.5 * mbuitenunit.Height - 0.5 * GroupBox3.Height
        GroupBox3.Left = kleppen_1.Left + kleppen_1.Width + 5

        fra_unit1a.Left = GroupBox3.Left + GroupBox3.Width + 4
        fra_unit1a.Top = 0.5 * mbuitenunit.Height - 0.5 * fra_unit1a.Height
        fra_unit1b.Left = fra_unit1a.Left + fra_unit1a.Width + 4
        fra_unit1b.Top = fra_unit1a.Top
        fra_wtw_T.Top = fra_unit1a.Top
        ' The code skips two widths of fra_unit1a rather than reading fra_unit1b's right edge, so
        ' fra_wtw_T clears fra_unit1b only while fra_unit1b is no wider than fra_unit1a. For
        ' example, Left 200 and Width 60 give 200 + 120 + 4 = 324.
        fra_wtw_T.Left = fra_unit1a.Left + 2 * fra_unit1a.Width + 4

        pbx_k_wtw.Top = fra_wtw_T.Top + fra_wtw_T.Height + 10
        pbx_k_wtw.Left = fra_wtw_T.Left

        fra_unit2a.Top = fra_unit1a.Top
        fra_unit2a.Left = fra_wtw_T.Left + fra_wtw_T.Width + 4
        fra_unit2b.Top = fra_unit1a.Top
        fra_unit2b.Left = fra_unit2a.Left + fra_unit2a.Width + 4

        munit3.Top = fra_unit1a.Top
        ' munit3 is placed from fra_wtw_T's right edge plus twice fra_unit2b's width, not from
        ' fra_unit2b's actual position, so resizing fra_unit2a does not shift it.
        munit3.Left = fra_wtw_T.Left + fra_wtw_T.Width + 2 * fra_unit2b.Width + 5
        fra_unit3.Top = fra_unit1a.Top
        fra_unit3.Left = munit3.Left + munit3.Width + 4
        ' Each _kw frame sits directly above its unit, its bottom edge on the unit's top edge.
        fra_unit3_kw.Top = munit3.Top - fra_unit3_kw.Height
        fra_unit3_kw.Left = munit3.Left

        munit4.Top = fra_unit1a.Top
        munit4.Left = fra_unit3.Left + fra_unit3.Width + 4
        fra_unit4.Top = fra_unit1a.Top
        fra_unit4.Left = munit4.Left + munit4.Width + 4
        fra_unit4_kw.Top = munit4.Top - fra_unit4_kw.Height
        fra_unit4_kw.Left = munit4.Left

        munit5.Top = fra_unit1a.Top
        munit5.Left = fra_unit4.Left + fra_unit4.Width + 4
        fra_unit5.Top = fra_unit1a.Top
        fra_unit5.Left = munit5.Left + munit5.Width + 4
        fra_unit5_kw.Top = munit5.Top - fra_unit5_kw.Height
        fra_unit5_kw.Left = munit5.Left

        ' fra_wtw_a only gets a horizontal position. Its designed Top is the anchor for the whole
        ' lower row below.
        fra_wtw_a.Left = fra_wtw_T.Left

        ' The lower row starts at the same left margin of 4 as mbuitenunit.
        fra_unit8.Top = fra_wtw_a.Top
        fra_unit8.Left = 4
        kleppen_2.Top = fra_wtw_a.Top + 0.5 * fra_wtw_a.Height - 0.5 * kleppen_2.Height
        kleppen_2.Left = fra_unit8.Left + fra_unit8.Width + 15
        kleppen_3.Left = GroupBox3.Left - 30
        ' This centres kleppen_3 in the vertical gap between GroupBox3's bottom and GroupBox5's
        ' top. For example, a GroupBox3 bottom of 90, a GroupBox5 top of 150 and a height of 20
        ' give 90 + 30 - 10 = 110. GroupBox5.Top is read here before GroupBox5 is repositioned
        ' below, so its previous value applies.
        kleppen_3.Top = GroupBox3.Top + GroupBox3.Height + 0.5 * (GroupBox5.Top - (GroupBox3.Top + GroupBox3.Height)) - 0.5 * kleppen_3.Height
        ' The scrollbar hangs under kleppen_3 with its right edge 30 px past kleppen_3's left
        ' edge.
        hsb_kleppen.Left = kleppen_3.Left - hsb_kleppen.Width + 30
        hsb_kleppen.Top = kleppen_3.Top + kleppen_3.Height
        lbl_klep_servo.Left = hsb_kleppen.Left
        ' The servo label sits directly above the scrollbar, its bottom on the scrollbar's top.
        lbl_klep_servo.Top = hsb_kleppen.Top - lbl_klep_servo.Height

        GroupBox5.Top = fra_wtw_a.Top + 0.5 * fra_wtw_a.Height - 0.5 * GroupBox5.Height
        GroupBox5.Left = kleppen_2.Left + kleppen_2.Width + 5

        ' munit6a is raised 10 px above the lower row's top and lines up under munit3.
        munit6a.Top = fra_wtw_a.Top - 10
        munit6a.Left = munit3.Left
        fra_qm_toev.Top = fra_wtw_a.Top + 0.5 * fra_wtw_a.Height - 0.5 * fra_qm_toev.Height
        fra_qm_toev.Left = munit6a.Left + munit6a.Width + 50
        fra_room.Top = fra_qm_toev.Top
        fra_room.Left = fra_qm_toev.Left + fra_qm_toev.Width + 10

        ' fra_unit7b is placed before fra_unit7a, so fra_unit7a ends up further right.
        fra_unit7b.Top = fra_wtw_a.Top
        fra_unit7b.Left = GroupBox5.Left + GroupBox5.Width + 4
        fra_unit7a.Top = fra_wtw_a.Top
        fra_unit7a.Left = fra_unit7b.Left + fra_unit7b.Width + 4

        fra_unit6b.Left = fra_unit2a.Left
        fra_unit6b.Top = fra_unit7b.Top
        ' Each connection picture box is left-aligned with its frame and touches that frame's
        ' bottom edge.
        pbx_munit1_c.Left = fra_unit1a.Left
        pbx_munit1_c.Top = fra_unit1a.Top + fra_unit1a.Height


        pbx_munit2a_c.Left = fra_unit2a.Left
        pbx_munit2a_c.Top = fra_unit2a.Top + fra_unit2a.Height
        pbx_munit2b_c.Left = fra_unit2b.Left
        pbx_munit2b_c.Top = fra_unit2b.Top + fra_unit2b.Height
        pbx_munit3_c.Left = munit3.Left
        pbx_munit3_c.Top = munit3.Top + munit3.Height
        pbx_munit4_c.Left = munit4.Left
        pbx_munit4_c.Top = munit4.Top + munit4.Height
        pbx_munit5_c.Left = munit5.Left
        pbx_munit5_c.Top = munit5.Top + munit5.Height
        pbx_munit7a_c.Left = fra_wtw_a.Left
        pbx_munit7a_c.Top = fra_wtw_a.Top + fra_wtw_a.Height
        ' pbx_munit7a_c and pbx_munit7b_c get identical coordinates under fra_wtw_a.
        pbx_munit7b_c.Left = fra_wtw_a.Left
        pbx_munit7b_c.Top = fra_wtw_a.Top + fra_wtw_a.Height

        ' This centres the heat pump picture horizontally under fra_unit2b. For example, Left 500,
        ' Width 80 and a picture width of 40 give 500 + 40 - 20 = 520.
        pbx_heatpump.Left = fra_unit2b.Left + 0.5 * fra_unit2b.Width - 0.5 * pbx_heatpump.Width
        ' Top is the difference between two Top values plus 10, not a sum of edges. For example,
        ' fra_unit6b.Top 300 and fra_unit2b.Top 40 give 270.
        pbx_heatpump.Top = fra_unit6b.Top - fra_unit2b.Top + 10

        ' Each connection label sits 3 px below its picture box. The UNIT1 label is also shifted 1
        ' px right.
        Lbl_UNIT1_Con.Left = pbx_munit1_c.Left + 1
        Lbl_UNIT1_Con.Top = pbx_munit1_c.Top + pbx_munit1_c.Height + 3

        Lbl_UNIT2a_Con.Left = pbx_munit2a_c.Left
        Lbl_UNIT2a_Con.Top = pbx_munit2a_c.Top + pbx_munit2a_c.Height + 3
        Lbl_UNIT2b_Con.Left = pbx_munit2b_c.Left
        Lbl_UNIT2b_Con.Top = pbx_munit2b_c.Top + pbx_munit2b_c.Height + 3
        Lbl_UNIT3_Con.Left = pbx_munit3_c.Left
        Lbl_UNIT3_Con.Top = pbx_munit3_c.Top + pbx_munit3_c.Height + 3
        Lbl_UNIT4_Con.Left = pbx_munit4_c.Left
        Lbl_UNIT4_Con.Top = pbx_munit4_c.Top + pbx_munit4_c.Height + 3
        Lbl_UNIT5_Con.Left = pbx_munit5_c.Left
        Lbl_UNIT5_Con.Top = pbx_munit5_c.Top + pbx_munit5_c.Height + 3
        Lbl_UNIT7a_Con.Left = pbx_munit7a_c.Left
        Lbl_UNIT7a_Con.Top = pbx_munit7a_c.Top + pbx_munit7a_c.Height + 3
        Lbl_UNIT7b_Con.Left = pbx_munit7b_c.Left
        Lbl_UNIT7b_Con.Top = pbx_munit7b_c.Top + pbx_munit7b_c.Height + 3

        Lbl_UNITs_Con.Left = fra_unit5.Left
        ' GroupBox2 is not moved by any of these routines, so this label keeps a fixed height.
        Lbl_UNITs_Con.Top = GroupBox2.Top

        ' This model shows both wtw frames. The kruisstroom layout hides them, and the kantherm
        ' and warmtepomp layouts leave their visibility as it was.
        fra_wtw_T.Visible = True
        fra_wtw_a.Visible = True

        ' The label's top-left corner lands on pbx_k_wtw's right edge at half its height.
        lbl_v_terug.Left = pbx_k_wtw.Left + pbx_k_wtw.Width
        lbl_v_terug.Top = pbx_k_wtw.Top + 0.5 * pbx_k_wtw.Height
        ' The duct routine runs only after every position above has been assigned.
        teken_kanalen_wtw()

    End Sub

    ''' <summary>
    ''' Model kruisstroom
    ''' </summary>
    ''' <remarks>
    ''' beschrijving gelijk aan wtw
    ''' </remarks>
    Private Sub teken_model_kruisstroom()
        ' kleppen_1 and GroupBox3 are not moved here, so fra_unit1a follows GroupBox3's current
        ' place, with a 16 px gap instead of 4.
        mbuitenunit.Top = 0
        mbuitenunit.Left = 4
        fra_unit1a.Left = GroupBox3.Left + GroupBox3.Width + 16
        fra_unit1a.Top = 0.5 * mbuitenunit.Height - 0.5 * fra_unit1a.Height

        ' The rows are swapped relative to teken_model_wtw: munit3 through munit5 align with
        ' fra_wtw_a, while munit6a and its neighbours follow fra_wtw_T.
        munit3.Left = fra_wtw_a.Left + fra_wtw_a.Width + 2 * fra_unit2b.Width + 5
        munit3.Top = fra_wtw_a.Top
        ' fra_unit2b is placed leftward from munit3, so munit3 must be positioned first.
        fra_unit2b.Left = munit3.Left - fra_unit2b.Width - 16
        fra_unit2b.Top = fra_wtw_a.Top
        fra_unit3.Left = munit3.Left + munit3.Width + 4
        fra_unit3.Top = fra_wtw_a.Top

        munit4.Left = fra_unit3.Left + fra_unit3.Width + 4
        munit4.Top = fra_wtw_a.Top
        fra_unit4.Left = munit4.Left + munit4.Width + 4
        fra_unit4.Top = fra_wtw_a.Top

        munit5.Left = fra_unit4.Left + fra_unit4.Width + 4
        munit5.Top = fra_wtw_a.Top
        fra_unit5.Left = munit5.Left + munit5.Width + 4
        fra_unit5.Top = fra_wtw_a.Top

        ' munit6a sits 10 px above fra_wtw_T's top, in the row the wtw layout gives to munit3.
        munit6a.Left = munit3.Left
        munit6a.Top = fra_wtw_T.Top - 10
        ' GroupBox5 is not moved here; fra_unit7b keeps a 16 px gap from its current right edge.
        fra_unit7b.Left = GroupBox5.Left + GroupBox5.Width + 16
        fra_unit7b.Top = fra_wtw_a.Top

        fra_unit8.Left = 4
        fra_unit8.Top = fra_wtw_a.Top

        fra_qm_toev.Top = fra_wtw_T.Top + 0.5 * fra_wtw_T.Height - 0.5 * fra_qm_toev.Height
        fra_qm_toev.Left = munit6a.Left + munit6a.Width + 50
        fra_room.Top = fra_qm_toev.Top
        fra_room.Left = fra_qm_toev.Left + fra_qm_toev.Width + 10
        ' The picture box starts 10 px left of fra_unit1a instead of flush with it.
        pbx_munit1_c.Left = fra_unit1a.Left - 10
        pbx_munit1_c.Top = fra_unit1a.Top + fra_unit1a.Height

        pbx_munit2b_c.Left = fra_unit2b.Left
        pbx_munit2b_c.Top = fra_unit2b.Top + fra_unit2b.Height
        pbx_munit3_c.Left = munit3.Left
        pbx_munit3_c.Top = munit3.Top + munit3.Height
        pbx_munit4_c.Left = munit4.Left
        pbx_munit4_c.Top = munit4.Top + munit4.Height
        pbx_munit5_c.Left = munit5.Left
        pbx_munit5_c.Top = munit5.Top + munit5.Height
        pbx_munit7b_c.Left = fra_unit7b.Left
        pbx_munit7b_c.Top = fra_unit7b.Top + fra_unit7b.Height

        fra_unit3_kw.Left = munit3.Left
        fra_unit3_kw.Top = munit3.Top - fra_unit3_kw.Height
        fra_unit4_kw.Left = munit4.Left
        fra_unit4_kw.Top = munit4.Top - fra_unit4_kw.Height
        fra_unit5_kw.Left = munit5.Left
        fra_unit5_kw.Top = munit5.Top - fra_unit5_kw.Height

        Lbl_UNIT1_Con.Left = pbx_munit1_c.Left + 1
        Lbl_UNIT1_Con.Top = pbx_munit1_c.Top + pbx_munit1_c.Height + 3

        Lbl_UNIT2b_Con.Left = pbx_munit2b_c.Left
        Lbl_UNIT2b_Con.Top = pbx_munit2b_c.Top + pbx_munit2b_c.Height + 3
        Lbl_UNIT3_Con.Left = pbx_munit3_c.Left
        Lbl_UNIT3_Con.Top = pbx_munit3_c.Top + pbx_munit3_c.Height + 3
        Lbl_UNIT4_Con.Left = pbx_munit4_c.Left
        Lbl_UNIT4_Con.Top = pbx_munit4_c.Top + pbx_munit4_c.Height + 3
        Lbl_UNIT5_Con.Left = pbx_munit5_c.Left
        Lbl_UNIT5_Con.Top = pbx_munit5_c.Top + pbx_munit5_c.Height + 3
        ' pbx_munit7a_c is not moved by this routine, so this label follows wherever the previous
        ' layout or the designer left it.
        Lbl_UNIT7a_Con.Left = pbx_munit7a_c.Left
        Lbl_UNIT7a_Con.Top = pbx_munit7a_c.Top + pbx_munit7a_c.Height + 3
        Lbl_UNIT7b_Con.Left = pbx_munit7b_c.Left
        Lbl_UNIT7b_Con.Top = pbx_munit7b_c.Top + pbx_munit7b_c.Height + 3

        Lbl_UNITs_Con.Left = fra_unit5.Left
        Lbl_UNITs_Con.Top = GroupBox2.Top

        ' The wtw frames are hidden only after the positions above have used their edges as
        ' anchors.
        fra_wtw_T.Visible = False
        fra_wtw_a.Visible = False
        teken_kanalen_kruisstroom()
    End Sub

    ''' <summary>
    ''' Model kantherm
    ''' </summary>
    Private Sub teken_model_kantherm()

        ' mbuitenunit is lowered to Top 100. For example, heights 120 and 80 put pbx_kantherm at
        ' 100 + 60 - 40 = 120.
        mbuitenunit.Top = 100
        mbuitenunit.Left = 4
        pbx_kantherm.Left = mbuitenunit.Left + mbuitenunit.Width + 50
        pbx_kantherm.Top = mbuitenunit.Top + 0.5 * mbuitenunit.Height - 0.5 * pbx_kantherm.Height

        ' fra_unit1a is not positioned here, so its current Top sets the unit row.
        munit3.Top = fra_unit1a.Top
        munit3.Left = fra_wtw_T.Left + fra_wtw_T.Width + 2 * fra_unit2b.Width + 5
        fra_unit2b.Top = fra_unit1a.Top
        ' fra_unit2b is placed 4 px left of munit3, which was positioned just before.
        fra_unit2b.Left = munit3.Left - fra_unit2b.Width - 4

        fra_unit3.Top = fra_unit1a.Top
        fra_unit3.Left = munit3.Left + munit3.Width + 4
        munit4.Top = fra_unit1a.Top
        munit4.Left = fra_unit3.Left + fra_unit3.Width + 4
        fra_unit4.Top = fra_unit1a.Top
        fra_unit4.Left = munit4.Left + munit4.Width + 4

        munit5.Top = fra_unit1a.Top
        munit5.Left = fra_unit4.Left + fra_unit4.Width + 4
        fra_unit5.Top = fra_unit1a.Top
        fra_unit5.Left = munit5.Left + munit5.Width + 4

        ' As in the wtw layout, fra_wtw_a keeps its Top and only takes fra_wtw_T's Left.
        fra_wtw_a.Left = fra_wtw_T.Left

        munit6a.Top = fra_wtw_a.Top - 10
        munit6a.Left = munit3.Left

        fra_unit7b.Top = fra_wtw_a.Top
        fra_unit7b.Left = GroupBox5.Left + GroupBox5.Width + 4
        fra_unit7a.Top = fra_wtw_a.Top
        fra_unit7a.Left = fra_unit7b.Left + fra_unit7b.Width + 4
        ' fra_unit8 starts 10 px right of pbx_kantherm and 1 px above its top.
        fra_unit8.Top = pbx_kantherm.Top - 1
        fra_unit8.Left = pbx_kantherm.Left + pbx_kantherm.Width + 10

        fra_qm_toev.Top = fra_wtw_a.Top + 0.5 * fra_wtw_a.Height - 0.5 * fra_qm_toev.Height
        fra_qm_toev.Left = munit6a.Left + munit6a.Width + 50
        fra_room.Top = fra_qm_toev.Top
        fra_room.Left = fra_qm_toev.Left + fra_qm_toev.Width + 10

        fra_unit3_kw.Left = munit3.Left
        fra_unit3_kw.Top = munit3.Top - fra_unit3_kw.Height
        fra_unit4_kw.Left = munit4.Left
        fra_unit4_kw.Top = munit4.Top - fra_unit4_kw.Height
        fra_unit5_kw.Left = munit5.Left
        fra_unit5_kw.Top = munit5.Top - fra_unit5_kw.Height

        pbx_munit2b_c.Left = fra_unit2b.Left
        pbx_munit2b_c.Top = fra_unit2b.Top + fra_unit2b.Height
        ' Here the picture box is right-aligned with munit3 instead of left-aligned.
        pbx_munit3_c.Left = munit3.Left + munit3.Width - pbx_munit3_c.Width
        pbx_munit3_c.Top = munit3.Top + munit3.Height
        pbx_munit4_c.Left = munit4.Left
        pbx_munit4_c.Top = munit4.Top + munit4.Height
        pbx_munit5_c.Left = munit5.Left
        pbx_munit5_c.Top = munit5.Top + munit5.Height
        ' The picture box starts at 15 percent of pbx_kantherm's width. For example, Left 300 and
        ' Width 200 give 330.
        pbx_munit7b_c.Left = pbx_kantherm.Left + 0.15 * pbx_kantherm.Width
        pbx_munit7b_c.Top = pbx_kantherm.Top + pbx_kantherm.Height + 3

        Lbl_UNIT2b_Con.Left = pbx_munit2b_c.Left
        Lbl_UNIT2b_Con.Top = pbx_munit2b_c.Top + pbx_munit2b_c.Height + 3
        Lbl_UNIT3_Con.Left = pbx_munit3_c.Left
        Lbl_UNIT3_Con.Top = pbx_munit3_c.Top + pbx_munit3_c.Height + 3
        Lbl_UNIT4_Con.Left = pbx_munit4_c.Left
        Lbl_UNIT4_Con.Top = pbx_munit4_c.Top + pbx_munit4_c.Height + 3
        Lbl_UNIT5_Con.Left = pbx_munit5_c.Left
        Lbl_UNIT5_Con.Top = pbx_munit5_c.Top + pbx_munit5_c.Height + 3

        ' The label starts 10 px left of its picture box.
        Lbl_UNIT7b_Con.Left = pbx_munit7b_c.Left - 10
        Lbl_UNIT7b_Con.Top = pbx_munit7b_c.Top + pbx_munit7b_c.Height + 3

        Lbl_UNITs_Con.Left = fra_unit5.Left
        Lbl_UNITs_Con.Top = GroupBox2.Top

        ' The label sits inside pbx_kantherm's bottom-left corner with a 1 px inset.
        lbl_v_terug.Left = pbx_kantherm.Left + 1
        lbl_v_terug.Top = pbx_kantherm.Top + pbx_kantherm.Height - lbl_v_terug.Height - 1

        ' fra_wtw_T and fra_wtw_a keep whatever visibility the previous layout gave them.
        teken_kanalen_kantherm()
    End Sub
    ''' <summary>
    ''' Model warmtepomp_warmtewisselaar
    ''' </summary>
    ''' <remarks>
    ''' conform heat_ex
    ''' </remarks>
    Private Sub teken_model_warmtepomp_warmtewisselaar()
        ' fra_unit8 takes mbuitenunit's width before kleppen_2 is placed. Both bases then have
        ' Left 4 and equal width, so kleppen_2 lines up with kleppen_1. For example, width 120
        ' gives 4 + 120 + 15 = 139 for both.
        fra_unit8.Width = mbuitenunit.Width

        mbuitenunit.Top = 0
        mbuitenunit.Left = 4
        kleppen_1.Top = 0.5 * mbuitenunit.Height - 0.5 * kleppen_1.Height
        kleppen_1.Left = mbuitenunit.Left + mbuitenunit.Width + 15
        GroupBox3.Top = 0.5 * mbuitenunit.Height - 0.5 * GroupBox3.Height
        GroupBox3.Left = kleppen_1.Left + kleppen_1.Width + 5

        fra_unit1a.Left = GroupBox3.Left + GroupBox3.Width + 4
        fra_unit1a.Top = 0.5 * mbuitenunit.Height - 0.5 * fra_unit1a.Height

        fra_wtw_T.Top = fra_unit1a.Top
        ' This uses the same two-width skip as the wtw layout, although fra_unit1b is not
        ' positioned here.
        fra_wtw_T.Left = fra_unit1a.Left + 2 * fra_unit1a.Width + 4
        pbx_k_wtw.Top = fra_wtw_T.Top + fra_wtw_T.Height + 10
        pbx_k_wtw.Left = fra_wtw_T.Left

        fra_unit2a.Top = fra_unit1a.Top
        fra_unit2a.Left = fra_wtw_T.Left + fra_wtw_T.Width + 4
        fra_unit2b.Top = fra_unit1a.Top
        fra_unit2b.Left = fra_unit2a.Left + fra_unit2a.Width + 4

        munit3.Top = fra_unit1a.Top
        munit3.Left = fra_wtw_T.Left + fra_wtw_T.Width + 2 * fra_unit2b.Width + 5
        fra_unit3.Top = fra_unit1a.Top
        fra_unit3.Left = munit3.Left + munit3.Width + 4
        fra_unit3_kw.Top = munit3.Top - fra_unit3_kw.Height
        fra_unit3_kw.Left = munit3.Left

        munit4.Top = fra_unit1a.Top
        munit4.Left = fra_unit3.Left + fra_unit3.Width + 4
        fra_unit4.Top = fra_unit1a.Top
        fra_unit4.Left = munit4.Left + munit4.Width + 4
        fra_unit4_kw.Top = munit4.Top - fra_unit4_kw.Height
        fra_unit4_kw.Left = munit4.Left

        munit5.Top = fra_unit1a.Top
        munit5.Left = fra_unit4.Left + fra_unit4.Width + 4
        fra_unit5.Top = fra_unit1a.Top
        fra_unit5.Left = munit5.Left + munit5.Width + 4
        fra_unit5_kw.Top = munit5.Top - fra_unit5_kw.Height
        fra_unit5_kw.Left = munit5.Left

        fra_unit8.Top = fra_wtw_a.Top
        fra_unit8.Left = 4
        kleppen_2.Top = fra_wtw_a.Top + 0.5 * fra_wtw_a.Height - 0.5 * kleppen_2.Height
        kleppen_2.Left = fra_unit8.Left + fra_unit8.Width + 15
        kleppen_3.Left = GroupBox3.Left - 30
        ' kleppen_3 is centred in the GroupBox3–GroupBox5 gap, read before GroupBox5 is moved a
        ' few lines down.
        kleppen_3.Top = GroupBox3.Top + GroupBox3.Height + 0.5 * (GroupBox5.Top - (GroupBox3.Top + GroupBox3.Height)) - 0.5 * kleppen_3.Height
        hsb_kleppen.Left = kleppen_3.Left - hsb_kleppen.Width + 30
        hsb_kleppen.Top = kleppen_3.Top + kleppen_3.Height
        lbl_klep_servo.Left = hsb_kleppen.Left
        lbl_klep_servo.Top = hsb_kleppen.Top - lbl_klep_servo.Height

        GroupBox5.Top = fra_wtw_a.Top + 0.5 * fra_wtw_a.Height - 0.5 * GroupBox5.Height
        GroupBox5.Left = kleppen_2.Left + kleppen_2.Width + 5
        fra_unit7b.Top = fra_wtw_a.Top
        fra_unit7b.Left = GroupBox5.Left + GroupBox5.Width + 4
        fra_unit7a.Top = fra_wtw_a.Top
        fra_unit7a.Left = fra_unit7b.Left + fra_unit7b.Width + 4

        ' fra_wtw_a.Left is set here, after fra_unit7b, but before pbx_munit7a_c reads it below.
        fra_wtw_a.Left = fra_wtw_T.Left
        fra_unit6b.Left = fra_unit2a.Left
        fra_unit6b.Top = fra_unit7b.Top
        munit6a.Top = fra_wtw_a.Top - 10
        munit6a.Left = munit3.Left
        fra_qm_toev.Top = fra_wtw_a.Top + 0.5 * fra_wtw_a.Height - 0.5 * fra_qm_toev.Height
        fra_qm_toev.Left = munit6a.Left + munit6a.Width + 50
        fra_room.Top = fra_qm_toev.Top
        fra_room.Left = fra_qm_toev.Left + fra_qm_toev.Width + 10
        pbx_munit1_c.Left = fra_unit1a.Left
        pbx_munit1_c.Top = fra_unit1a.Top + fra_unit1a.Height
        pbx_munit2a_c.Left = fra_unit2a.Left
        pbx_munit2a_c.Top = fra_unit2a.Top + fra_unit2a.Height
        pbx_munit2b_c.Left = fra_unit2b.Left
        pbx_munit2b_c.Top = fra_unit2b.Top + fra_unit2b.Height
        pbx_munit3_c.Left = munit3.Left
        pbx_munit3_c.Top = munit3.Top + munit3.Height
        pbx_munit4_c.Left = munit4.Left
        pbx_munit4_c.Top = munit4.Top + munit4.Height
        pbx_munit5_c.Left = munit5.Left
        pbx_munit5_c.Top = munit5.Top + munit5.Height
        pbx_munit7a_c.Left = fra_wtw_a.Left
        pbx_munit7a_c.Top = fra_wtw_a.Top + fra_wtw_a.Height
        ' Unlike the wtw layout, pbx_munit7b_c sits under fra_unit7b rather than under fra_wtw_a.
        pbx_munit7b_c.Left = fra_unit7b.Left
        pbx_munit7b_c.Top = fra_unit7b.Top + fra_unit7b.Height
        pbx_heatpump.Left = fra_unit2b.Left + 0.5 * fra_unit2b.Width - 0.5 * pbx_heatpump.Width
        ' Same difference of tops as in the wtw layout, but without the extra 10 px.
        pbx_heatpump.Top = fra_unit6b.Top - fra_unit2b.Top
        Lbl_UNIT1_Con.Left = pbx_munit1_c.Left + 1
        Lbl_UNIT1_Con.Top = pbx_munit1_c.Top + pbx_munit1_c.Height + 3
        Lbl_UNIT2a_Con.Left = pbx_munit2a_c.Left
        Lbl_UNIT2a_Con.Top = pbx_munit2a_c.Top + pbx_munit2a_c.Height + 3
        Lbl_UNIT2b_Con.Left = pbx_munit2b_c.Left
        Lbl_UNIT2b_Con.Top = pbx_munit2b_c.Top + pbx_munit2b_c.Height + 3
        Lbl_UNIT3_Con.Left = pbx_munit3_c.Left
        Lbl_UNIT3_Con.Top = pbx_munit3_c.Top + pbx_munit3_c.Height + 3
        Lbl_UNIT4_Con.Left = pbx_munit4_c.Left
        Lbl_UNIT4_Con.Top = pbx_munit4_c.Top + pbx_munit4_c.Height + 3
        Lbl_UNIT5_Con.Left = pbx_munit5_c.Left
        Lbl_UNIT5_Con.Top = pbx_munit5_c.Top + pbx_munit5_c.Height + 3
        Lbl_UNIT7a_Con.Left = pbx_munit7a_c.Left
        Lbl_UNIT7a_Con.Top = pbx_munit7a_c.Top + pbx_munit7a_c.Height + 3
        Lbl_UNIT7b_Con.Left = pbx_munit7b_c.Left
        Lbl_UNIT7b_Con.Top = pbx_munit7b_c.Top + pbx_munit7b_c.Height + 3
        Lbl_UNITs_Con.Left = fra_unit5.Left
        Lbl_UNITs_Con.Top = GroupBox2.Top

        lbl_v_terug.Left = pbx_k_wtw.Left + pbx_k_wtw.Width
        lbl_v_terug.Top = pbx_k_wtw.Top + 0.5 * pbx_k_wtw.Height

        ' This model reuses the wtw duct routine once every position is set.
        teken_kanalen_wtw()

    End Sub
#End Region

End Class
