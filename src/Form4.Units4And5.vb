' Reacts to the two unit selectors and their sliders for units 4 and 5, changing each unit's
' picture, slider range, value label and extra controls, and storing the choice and value on the
' unit's objects. Each selector handler first sets the slider's range and starting value for the
' chosen index. The matching Scroll handler then takes over, turning the integer slider position
' into a value in tenths. Both handlers write to the same pair of objects per unit: status and
' waarde on the "b" object, temp on the "a" object. Units 4 and 5 repeat the same pattern on
' separate controls and share no state.
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up unit 4 for the entry picked in Cbo_unit4, so later Scroll events start from a known
    ''' range and value. Each branch also resets the layout, because the heat-pump branch changes
    ''' the picture width, the slider dock and which controls are visible.
    ''' </summary>
    Private Sub Cbo_unit4_SelectedIndexChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Cbo_unit4.SelectedIndexChanged

        ' A SelectedIndex with no matching branch, such as -1 when nothing is selected, leaves
        ' every control and object as it was.
        Select Case (Cbo_unit4.SelectedIndex)

            Case 0 'koelbatterij
                obj_munit4b.status = "koelen"
                munit4_pic.Image = mkoelen.Image
                hsb_unit4_w.Enabled = True
                ' Minimum and Maximum are set before Value so the new value lies inside the new
                ' range. A ScrollBar throws if Value is assigned outside its current range.
                hsb_unit4_w.Minimum = -40
                hsb_unit4_w.Maximum = 0
                hsb_unit4_w.SmallChange = 1
                hsb_unit4_w.LargeChange = 10
                hsb_unit4_w.Value = -10
                ' The slider works in whole steps that stand for tenths. Here -10 gives -1, shown
                ' as "-1 'C", and the range -40..0 covers -4 to 0 'C.
                obj_munit4b.waarde = (hsb_unit4_w.Value / 10)
                Lbl_mUNIT_4_WAARDE.Text = obj_munit4b.waarde & " 'C"
                Lbl_mUNIT_4_WAARDE.Left = munit4_pic.Left
                Lbl_mUNIT_4_W_cop.Visible = False
                munit4_pic.Width = 32
                ' Docking to the bottom undoes the undocked, fixed-width layout the heat-pump
                ' branch applies.
                hsb_unit4_w.Dock = DockStyle.Bottom
                hsb_unit4_w_cop.Visible = False
                Lbl_mUNIT_4_WAARDE.Left = munit3_pic.Left
                fra_unit4_kw.Visible = False
            Case 1 'elektrich verwarmen
                obj_munit4b.status = "verwarmen"
                munit4_pic.Image = mverwarmen.Image
                hsb_unit4_w.Enabled = True
                hsb_unit4_w.Minimum = 0
                hsb_unit4_w.Maximum = 50
                hsb_unit4_w.SmallChange = 1
                hsb_unit4_w.LargeChange = 10
                ' The default of 20 becomes 2 'C, inside a range of 0 to 5 'C.
                hsb_unit4_w.Value = 20
                obj_munit4b.waarde = (hsb_unit4_w.Value / 10)
                Lbl_mUNIT_4_WAARDE.Text = obj_munit4b.waarde & " 'C"
                Lbl_mUNIT_4_WAARDE.Left = munit4_pic.Left
                Lbl_mUNIT_4_W_cop.Visible = False
                munit4_pic.Width = 32
                hsb_unit4_w.Dock = DockStyle.Bottom
                hsb_unit4_w_cop.Visible = False
                Lbl_mUNIT_4_WAARDE.Left = munit3_pic.Left
                fra_unit4_kw.Visible = False
            ' Indices 2 and 3 get identical setup, and the Scroll handler also groups them
            ' together.
            Case 2, 3 'bevochtigen
                obj_munit4b.status = "bevochtigen"
                munit4_pic.Image = mbevochtigen.Image
                hsb_unit4_w.Enabled = True
                hsb_unit4_w.Minimum = 0
                hsb_unit4_w.Maximum = 50
                hsb_unit4_w.SmallChange = 1
                hsb_unit4_w.LargeChange = 10
                ' The value 1 starts at 0.1 g/kg, and the range 0..50 allows up to 5 g/kg.
                hsb_unit4_w.Value = 1
                obj_munit4b.waarde = (hsb_unit4_w.Value / 10)
                Lbl_mUNIT_4_WAARDE.Text = obj_munit4b.waarde & " g/kg"
                Lbl_mUNIT_4_WAARDE.Left = munit4_pic.Left
                Lbl_mUNIT_4_W_cop.Visible = False
                munit4_pic.Width = 32
                hsb_unit4_w.Dock = DockStyle.Bottom
                hsb_unit4_w_cop.Visible = False
                Lbl_mUNIT_4_WAARDE.Left = munit3_pic.Left
                fra_unit4_kw.Visible = False
            Case 4 'ventilator
                obj_munit4b.status = "ventilator"
                munit4_pic.Image = mventilator.Image
                hsb_unit4_w.Enabled = True
                ' The range -200..200 maps to -20 to 20 mB. The default 5 shows as "0.5 mB".
                hsb_unit4_w.Minimum = -200
                hsb_unit4_w.Maximum = 200
                hsb_unit4_w.SmallChange = 1
                hsb_unit4_w.LargeChange = 10
                hsb_unit4_w.Value = 5
                obj_munit4b.waarde = (hsb_unit4_w.Value / 10)
                Lbl_mUNIT_4_WAARDE.Text = obj_munit4b.waarde & " mB"
                Lbl_mUNIT_4_WAARDE.Left = munit4_pic.Left
                Lbl_mUNIT_4_W_cop.Visible = False
                munit4_pic.Width = 32
                hsb_unit4_w.Dock = DockStyle.Bottom
                hsb_unit4_w_cop.Visible = False
                Lbl_mUNIT_4_WAARDE.Left = munit3_pic.Left
                fra_unit4_kw.Visible = False
            Case 5 'warmtepomp
                obj_munit4b.status = "warmtepomp"
                ' Only this branch shows the kW frame, the cop slider and the cop label. Every
                ' other branch hides them again.
                fra_unit4_kw.Visible = True
                hsb_unit4_w_cop.Visible = True
                Lbl_mUNIT_4_WAARDE.Left = 1
                Lbl_mUNIT_4_W_cop.Visible = True
                munit4_pic.Image = warmtepomp.Image
                munit4_pic.Width = 64
                ' Centres the widened picture inside munit4. For example, with munit4.Width 200,
                ' Left = 100 - 32 = 68.
                munit4_pic.Left = (0.5 * munit4.Width) - (0.5 * munit4_pic.Width)
                With hsb_unit4_w
                    .Enabled = True
                    .Visible = True
                    .SmallChange = 1
                    .LargeChange = 10
                    ' Undocking lets the fixed width of 40 take effect instead of the slider
                    ' stretching along the bottom edge.
                    .Dock = DockStyle.None
                    .Width = 40
                    ' The range 50..300 means 5 to 30 'C. User scrolling on a ScrollBar stops at
                    ' Maximum - LargeChange + 1, so 291, which is 29.1 'C.
                    .Minimum = 50
                    .Maximum = 300
                    .Value = 50
                End With
                ' In this branch the slider value goes to temp on the "a" object. The "b" object's
                ' waarde keeps its earlier value until the next scroll.
                obj_munit4a.temp = (hsb_unit4_w.Value / 10)
                Lbl_mUNIT_4_WAARDE.Text = obj_munit4a.temp & " 'C"
            Case 6 'leeg
                obj_munit4b.status = "leeg"
                munit4_pic.Image = mleeg.Image
                obj_munit4b.waarde = 0
                Lbl_mUNIT_4_WAARDE.Text = ""
                Lbl_mUNIT_4_WAARDE.Left = munit4_pic.Left
                Lbl_mUNIT_4_W_cop.Visible = False
                munit4_pic.Width = 32
                hsb_unit4_w_cop.Visible = False
                Lbl_mUNIT_4_WAARDE.Left = munit3_pic.Left
                fra_unit4_kw.Visible = False
                ' The slider is disabled with Value 0 inside 0..100, so users cannot scroll it and
                ' the Scroll handler is not reached while this entry is active.
                With hsb_unit4_w
                    .Minimum = 0
                    .Maximum = 100
                    .Value = 0
                    .Enabled = False
                    .Dock = DockStyle.Bottom
                End With
        End Select
    End Sub
    ''' <summary>
    ''' Keeps unit 4's stored values and label in step with the slider while the user drags or
    ''' clicks it.
    ''' </summary>
    Private Sub hsb_unit4_w_Scroll( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) _
    Handles hsb_unit4_w.Scroll
        ' Both objects are written on every scroll, whatever entry is selected. For example, a
        ' slider at 250 sets temp and waarde to 25.
        obj_munit4a.temp = (hsb_unit4_w.Value / 10)
        obj_munit4b.waarde = (hsb_unit4_w.Value / 10)
        ' The unit suffix follows the current selection. Index 6 and -1 have no branch, so the
        ' label text is left unchanged.
        Select Case (Cbo_unit4.SelectedIndex)
            Case 0, 1, 5
                Lbl_mUNIT_4_WAARDE.Text = ((hsb_unit4_w.Value) / 10) & " 'C"
            Case 2, 3
                Lbl_mUNIT_4_WAARDE.Text = ((hsb_unit4_w.Value) / 10) & " g/kg"
            Case 4
                Lbl_mUNIT_4_WAARDE.Text = ((hsb_unit4_w.Value) / 10) & " mB"
        End Select
    End Sub

    ''' <summary>
    ''' Sets up unit 5 the same way the unit 4 handler does, but on unit 5's own selector, slider,
    ''' label, picture and objects. The ranges, defaults and tenths scaling are identical, so a
    ''' position of -10 in the first branch again gives -1 'C.
    ''' </summary>
    Private Sub Cbo_unit5_SelectedIndexChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Cbo_unit5.SelectedIndexChanged
        Select Case (Cbo_unit5.SelectedIndex)
            Case 0 'koelbatterij
                obj_munit5b.status = "koelen"
                munit5_pic.Image = mkoelen.Image
                hsb_unit5_w.Enabled = True
                hsb_unit5_w.Minimum = -40
                hsb_unit5_w.Maximum = 0
                hsb_unit5_w.SmallChange = 1
                hsb_unit5_w.LargeChange = 10
                hsb_unit5_w.Value = -10
                obj_munit5b.waarde = (hsb_unit5_w.Value / 10)
                Lbl_mUNIT_5_WAARDE.Text = obj_munit5b.waarde & " 'C"
                Lbl_mUNIT_5_WAARDE.Left = munit5_pic.Left
                Lbl_mUNIT_5_W_cop.Visible = False
                munit5_pic.Width = 32
                hsb_unit5_w.Dock = DockStyle.Bottom
                hsb_unit5_w_cop.Visible = False
                Lbl_mUNIT_5_WAARDE.Left = munit5_pic.Left
                fra_unit5_kw.Visible = False
            Case 1 'elektrich verwarmen
                obj_munit5b.status = "verwarmen"
                munit5_pic.Image = mverwarmen.Image
                hsb_unit5_w.Enabled = True
                hsb_unit5_w.Minimum = 0
                hsb_unit5_w.Maximum = 50
                hsb_unit5_w.SmallChange = 1
                hsb_unit5_w.LargeChange = 10
                hsb_unit5_w.Value = 20
                obj_munit5b.waarde = (hsb_unit5_w.Value / 10)
                Lbl_mUNIT_5_WAARDE.Text = obj_munit5b.waarde & " 'C"
                Lbl_mUNIT_5_WAARDE.Left = munit5_pic.Left
                Lbl_mUNIT_5_W_cop.Visible = False
                munit5_pic.Width = 32
                hsb_unit5_w.Dock = DockStyle.Bottom
                hsb_unit5_w_cop.Visible = False
                Lbl_mUNIT_5_WAARDE.Left = munit5_pic.Left
                fra_unit5_kw.Visible = False
            Case 2, 3 'bevochtigen
                obj_munit5b.status = "bevochtigen"
                munit5_pic.Image = mbevochtigen.Image
                hsb_unit5_w.Enabled = True
                hsb_unit5_w.Minimum = 0
                hsb_unit5_w.Maximum = 50
                hsb_unit5_w.SmallChange = 1
                hsb_unit5_w.LargeChange = 10
                hsb_unit5_w.Value = 1
                obj_munit5b.waarde = (hsb_unit5_w.Value / 10)
                Lbl_mUNIT_5_WAARDE.Text = obj_munit5b.waarde & " g/kg"
                Lbl_mUNIT_5_WAARDE.Left = munit5_pic.Left
                Lbl_mUNIT_5_W_cop.Visible = False
                munit5_pic.Width = 32
                hsb_unit5_w.Dock = DockStyle.Bottom
                hsb_unit5_w_cop.Visible = False
                Lbl_mUNIT_5_WAARDE.Left = munit5_pic.Left
                fra_unit5_kw.Visible = False
            Case 4 'ventilator
                obj_munit5b.status = "ventilator"
                munit5_pic.Image = mventilator.Image
                hsb_unit5_w.Enabled = True
                hsb_unit5_w.Minimum = -200
                hsb_unit5_w.Maximum = 200
                hsb_unit5_w.SmallChange = 1
                hsb_unit5_w.LargeChange = 10
                hsb_unit5_w.Value = 5
                obj_munit5b.waarde = (hsb_unit5_w.Value / 10)
                Lbl_mUNIT_5_WAARDE.Text = obj_munit5b.waarde & " mB"
                Lbl_mUNIT_5_WAARDE.Left = munit5_pic.Left
                Lbl_mUNIT_5_W_cop.Visible = False
                munit5_pic.Width = 32
                hsb_unit5_w.Dock = DockStyle.Bottom
                hsb_unit5_w_cop.Visible = False
                Lbl_mUNIT_5_WAARDE.Left = munit5_pic.Left
                fra_unit5_kw.Visible = False
            Case 5 'warmtepomp
                obj_munit5b.status = "warmtepomp"
                fra_unit5_kw.Visible = True
                hsb_unit5_w_cop.Visible = True
                Lbl_mUNIT_5_WAARDE.Left = 1
                Lbl_mUNIT_5_W_cop.Visible = True
                munit5_pic.Image = warmtepomp.Image
                munit5_pic.Width = 64
                ' Centres the 64-wide picture in munit5. With munit5.Width 150, Left = 75 - 32 =
                ' 43.
                munit5_pic.Left = (0.5 * munit5.Width) - (0.5 * munit5_pic.Width)
                With hsb_unit5_w
                    .Enabled = True
                    .Visible = True
                    .SmallChange = 1
                    .LargeChange = 10
                    .Dock = DockStyle.None
                    .Width = 40
                    .Minimum = 50
                    .Maximum = 300
                    .Value = 50
                    ' This text is replaced a few lines later by the temp-based label with the "
                    ' 'C" suffix.
                    Lbl_mUNIT_5_WAARDE.Text = (((.Value) / 10)) & "C"
                End With
                obj_munit5a.temp = (hsb_unit5_w.Value / 10)
                Lbl_mUNIT_5_WAARDE.Text = obj_munit5a.temp & " 'C"
            ' Resets unit 5 to an empty slot: waarde 0, a blank label, and the slider disabled and
            ' docked back at the bottom.
            Case 6 'leeg
                obj_munit5b.status = "leeg"
                Lbl_mUNIT_5_W_cop.Visible = False
                munit5_pic.Image = mleeg.Image
                obj_munit5b.waarde = 0
                Lbl_mUNIT_5_WAARDE.Text = ""
                munit5_pic.Width = 32
                hsb_unit5_w_cop.Visible = False
                Lbl_mUNIT_5_WAARDE.Left = munit5_pic.Left
                fra_unit5_kw.Visible = False
                With hsb_unit5_w
                    .Minimum = 0
                    .Maximum = 100
                    .Value = 0
                    .Enabled = False
                    .Dock = DockStyle.Bottom
                End With
        End Select
    End Sub
    ''' <summary>
    ''' Mirrors the unit 4 Scroll handler for unit 5, dividing the slider position by 10 into both
    ''' objects and the label.
    ''' </summary>
    Private Sub hsb_unit5_w_Scroll( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) _
    Handles hsb_unit5_w.Scroll
        obj_munit5a.temp = (hsb_unit5_w.Value / 10)
        obj_munit5b.waarde = (hsb_unit5_w.Value / 10)

        ' The suffix depends on the entry currently selected in Cbo_unit5, not on the range the
        ' slider was last given.
        Select Case (Cbo_unit5.SelectedIndex)
            Case 0, 1, 5
                Lbl_mUNIT_5_WAARDE.Text = ((hsb_unit5_w.Value) / 10) & " 'C"
            Case 2, 3
                Lbl_mUNIT_5_WAARDE.Text = ((hsb_unit5_w.Value) / 10) & " g/kg"
            Case 4
                Lbl_mUNIT_5_WAARDE.Text = ((hsb_unit5_w.Value) / 10) & " mB"
        End Select
    End Sub

End Class
