' Drives Form4 through its scroll bars, combo boxes and timers as a user would, and checks the
' outcome only through the text of its labels. Open shows a bare Form4, while OpenUitMenu reaches
' it through the started main window. Schuif sets a bar and raises its Scroll event, Getal reads
' the number a label starts with, and Reken ticks Timer1 three times and Timer2 once before
' computed sections are read. Some checks depend on values from an earlier tick, such as section
' 7b, so the number of Reken calls matters.
Imports System.Linq

''' <summary>
''' The air handling unit (Form4) as View > Mixed Air Units creates it: its Load, its bars and
''' lists, its timer ticks, read from the labels it shows.
''' </summary>
Public Class Form4Tests
    ''' <summary>
    ''' The height of 700 is the one the menu-opened window is checked to have. DoEvents handles the
    ''' messages queued by Show before the test reads any control.
    ''' </summary>
    Private Shared Function Open() As Form4
        Dim f As New Form4
        f.Height = 700
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>View > Mixed Air Units in the started program, and the Form4 it opens.</summary>
    Private Shared Function OpenUitMenu(ByVal hoofd As MDIParent1) As Form4
        hoofd.MixedAirUnitsToolStripMenuItem.PerformClick()
        ' Form3 inherits Form4, so OfType(Of Form4) also matches an open Form3; the exact type
        ' check keeps Single from failing when both are open.
        Return Application.OpenForms.OfType(Of Form4)().Single(Function(f) f.GetType() Is GetType(Form4))
    End Function

    Private Shared Sub Reken(ByVal f As Form4)
        Tik(f.Timer1, 3)
        Tik(f.Timer2)
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first, asserting only on visible labels but recursing into
    ''' every child, visible or not; waar plus the label's name and text identify the failing case.
    ''' </summary>
    Private Shared Sub GeenNaN(ByVal c As Control, ByVal waar As String)
        For Each k As Control In c.Controls
            If k.Visible AndAlso TypeOf k Is Label Then
                Assert.False(k.Text.Contains("NaN") OrElse k.Text.Contains("Infinity"), waar & ": " & k.Name & " = " & k.Text)
            End If
            GeenNaN(k, waar)
        Next
    End Sub

    <Fact>
    Public Sub Menu_opent_mixed_air_units_en_air_units()
        Dim hoofd = StartProgramma()
        Try
            Dim f4 = OpenUitMenu(hoofd)
            Assert.Equal(700, f4.Height)
            Assert.StartsWith(str_versie & "Mixed_air_units", f4.Text)
            hoofd.AirUnitsToolStripMenuItem.PerformClick()
            Dim f3 = Application.OpenForms.OfType(Of Form3)().Single()
            ' Single requires exactly one Air Units window to be open, and the label is compared
            ' as full text, unit included.
            Assert.Equal("3.79 g/kg", f3.lbl_mbUNIT_abs.Text)
            f3.Close()
            f4.Close()
        Finally
            hoofd.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Print_screen_drukt_het_venster_af()
        Dim hoofd = StartProgramma()
        ' The PDF folder is listed before printing so NieuwePdfGrootte can pick out the one file
        ' that is new.
        Dim voor = Pdfs()
        Try
            Dim f4 = OpenUitMenu(hoofd)
            Application.DoEvents()
            f4.Btn_print_screen.PerformClick()
            ' a blank page is about 1 kB, one with the capture on it tens of kB
            Assert.True(NieuwePdfGrootte(voor) > 10000)
            f4.Close()
        Finally
            hoofd.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Buitenlucht_temperatuur_vocht_en_hoogte()
        Dim f = Open()
        Try
            ' A value of 120 shows as 12 'C, so this bar counts tenths of a degree; at 50 %RV and
            ' 1013 mBar this is the state for which BerekeningTests expects 4.336 g/kg, shown here
            ' as 4.34.
            Schuif(f.hsb_mb_t, 120)
            Assert.Equal("12 'C", f.lbl_mbUNIT_TEMP.Text)
            Assert.Equal("4.34 g/kg", f.lbl_mbUNIT_abs.Text)
            Assert.Equal("23.01 kJ", f.lbl_MBUNIT_ekj.Text)
            Schuif(f.hsb_mb_rv, 60)
            Assert.Equal("60 %RV", f.lbl_mbUNIT_rv.Text)
            Assert.Equal(5.2, Getal(f.lbl_mbUNIT_abs), 1)
            Schuif(f.hsb_mb_rv, 50)
            ' 960 on hsb_mb_ld gives 913 mBar and 4.81 g/kg, matching Punt(913, 12, 0.5, 0); the
            ' title carries the bar value followed by M and the pressure.
            Schuif(f.hsb_mb_ld, 960)
            Assert.Equal("913 mBar", f.lbl_mbUNIT_ld.Text)
            Assert.Equal("4.81 g/kg", f.lbl_mbUNIT_abs.Text)
            Assert.Contains("960  M", f.Text)
            Assert.Contains("913 mBar", f.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Retourlucht_temperatuur_en_vocht()
        Dim f = Open()
        Try
            Assert.Equal("50 %", f.Lbl_UNIT6a_rv.Text)
            Schuif(f.hsb_unit6_t, 220)
            Schuif(f.hsb_unit6_rv, 60)
            Assert.Equal("60 %", f.Lbl_UNIT6a_rv.Text)
            ' The text is compared exactly, trailing space included.
            Assert.Equal("9.9 g/kg ", f.Lbl_UNIT6a_abs.Text)
            Assert.Equal("47.29 kJ", f.Lbl_UNIT6a_ekj.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Kleppen_en_debiet()
        Dim f = Open()
        Try
            ' hsb_kleppen 30 shows the servo at 70%, and hsb_flow 50 gives 5 kg/s supply, split
            ' into 1.5 kg/s recirculated (0.3·5) and 3.5 kg/s outside air (0.7·5). Both m³/s
            ' values fit 1.2 kg/m³: 3.5/1.2 = 2.92 and 5/1.2 = 4.17, and 2.9167·3600 = 10500 m³/h.
            Schuif(f.hsb_kleppen, 30)
            Schuif(f.hsb_flow, 50)
            Assert.Equal("70%", f.lbl_klep_servo.Text)
            Assert.Equal("5 kg /s", f.fra_qm_toev.Text)
            Assert.Equal("1.5 kg/s", f.lbl_qm_rec.Text)
            Assert.Equal("3.5 kg /s", f.lbl_qm_buit.Text)
            Assert.Equal("2.92 m³/s", f.lbl_qm_buit_m3.Text)
            Assert.Equal("10500 m³/h", f.lbl_qm_buit_m3_h.Text)
            Assert.Equal("4.17 m³/s", f.Lbl_qm_toev_m3.Text)
            ' the mixed air lies between outside and return air by mass flow (with 7b of the tick
            ' before)
            Reken(f)
            Dim t1a = Getal(f.Lbl_UNIT1a_T), t7b = Getal(f.Lbl_UNIT7b_T)
            ' 10 is the outside air temperature in 'C; the margin of 0.2 absorbs label rounding.
            Assert.InRange(t1a - (0.7 * 10 + 0.3 * t7b), -0.2, 0.2)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Warmteterugwinning_rendement_en_alle_soorten()
        Dim f = Open()
        Try
            ' no recirculation: 1a is outside air 10 'C, 6a 20 'C, efficiency 70
            Schuif(f.hsb_kleppen, 0)
            Schuif(f.Hsb_wtw_w, 70)
            Reken(f)
            Assert.Equal("wtw: 70%", f.lbl_wtw_waarde.Text)
            ' At 70% efficiency between 10 and 20 'C the supply side gains 0.7·10 = 7 (17 'C) and
            ' the exhaust side loses 7 (13 'C).
            Assert.Equal("17 'C", f.Lbl_UNIT2b_T.Text)
            Assert.Equal("13 'C", f.Lbl_UNIT7a_T.Text)
            Assert.Equal("Temperatuur rendement :0.7", f.temperatuurrendement.Text)

            ' Every recovery type from 0 to 8 is run with Hsb_wtw_w_cop at 40, and 2b must then
            ' show a plain number in 'C, with no NaN or Infinity anywhere in the window.
            For soort = 0 To 8
                f.Cbo_wtw_k.SelectedIndex = soort
                Schuif(f.Hsb_wtw_w_cop, 40)
                Reken(f)
                GeenNaN(f, f.Cbo_wtw_k.Text)
                Assert.Matches("^-?\d+(\.\d+)? 'C$", f.Lbl_UNIT2b_T.Text)
            Next
            ' the heat pumps show their power
            f.Cbo_wtw_k.SelectedIndex = 4
            Reken(f)
            Assert.Matches("^-?\d+(\.\d+)? kW$", f.Lbl_UNIT_kw.Text)

            ' type 8 sets section 5 to humidifying 1 g/kg whatever it was
            f.Cbo_unit5.SelectedIndex = 0
            f.Cbo_wtw_k.SelectedIndex = 8
            ' Selecting type 8 changes section 5's own combo box and value label, which is why
            ' section 5 was first set to another choice.
            Assert.Equal(3, f.Cbo_unit5.SelectedIndex)
            Assert.Equal("1 g/Kg", f.Lbl_mUNIT_5_WAARDE.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Opbouw_van_een_soort_na_een_andere()
        Dim f = Open()
        Try
            ' Each pair of selections checks that a type's layout is rebuilt correctly after
            ' another type's layout, by frame positions relative to their neighbours.
            f.Cbo_wtw_k.SelectedIndex = 1
            f.Cbo_wtw_k.SelectedIndex = 0
            Assert.Equal(f.fra_unit7b.Left + f.fra_unit7b.Width + 4, f.fra_unit7a.Left)
            f.Cbo_wtw_k.SelectedIndex = 8
            Assert.Equal(f.fra_unit2a.Left, f.fra_unit2b.Left)
            f.Cbo_wtw_k.SelectedIndex = 6
            f.Cbo_wtw_k.SelectedIndex = 1
            Assert.Equal(f.munit3.Left - f.fra_unit2b.Width - 16, f.fra_unit2b.Left)
            f.Cbo_wtw_k.SelectedIndex = 3
            f.Cbo_wtw_k.SelectedIndex = 5
            Assert.Equal(4 + f.fra_unit8.Width + 15, f.kleppen_2.Left)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Condensaat_van_het_warmtewiel_alleen_zolang_7b_condenseert()
        Dim f = Open()
        Try
            ' Type 2 is the heat wheel; no recirculation and 90% return air humidity make 7b
            ' condense, and two Reken calls let values from the earlier tick settle.
            f.Cbo_wtw_k.SelectedIndex = 2
            Schuif(f.hsb_kleppen, 0)
            Schuif(f.hsb_unit6_rv, 90)
            Reken(f) : Reken(f)
            Assert.True(f.pbx_munit7b_c.Visible)
            ' With 7b the only condensing section, the total condensate label equals 7b's.
            Assert.Equal(f.Lbl_UNIT7b_Con.Text, f.Lbl_UNITs_Con.Text)
            ' dry return air under another type, then the wheel again: 7b no longer condenses and
            ' nothing is left in the total
            f.Cbo_wtw_k.SelectedIndex = 0
            Schuif(f.hsb_unit6_rv, 30)
            Reken(f) : Reken(f)
            f.Cbo_wtw_k.SelectedIndex = 2
            Reken(f)
            Assert.False(f.pbx_munit7b_c.Visible)
            Assert.Equal("", f.Lbl_UNITs_Con.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Secties_koelen_verwarmen_bevochtigen_ventilator()
        Dim f = Open()
        Try
            ' Choice 1 with the bar at 30 heats by 3 'C, and choice 2 with the bar at 20 adds 2
            ' g/kg at the same temperature.
            f.Cbo_unit3.SelectedIndex = 1
            Schuif(f.hsb_unit3_w, 30)
            Reken(f)
            Assert.Equal(Getal(f.Lbl_UNIT2b_T) + 3, Getal(f.Lbl_UNIT3_T), 1)

            f.Cbo_unit3.SelectedIndex = 2
            Schuif(f.hsb_unit3_w, 20)
            Reken(f)
            Assert.Equal(Getal(f.Lbl_UNIT2b_T), Getal(f.Lbl_UNIT3_T), 1)
            Assert.Equal(Getal(f.Lbl_UNIT2b_abs) + 2, Getal(f.Lbl_UNIT3_abs), 1)

            ' water: the enthalpy stays, the air cools
            f.Cbo_unit3.SelectedIndex = 3
            Schuif(f.hsb_unit3_w, 20)
            Reken(f)
            Assert.Equal(Getal(f.Lbl_UNIT2b_ekj), Getal(f.Lbl_UNIT3_ekj), 1)
            Assert.True(Getal(f.Lbl_UNIT3_T) < Getal(f.Lbl_UNIT2b_T) - 4)

            f.Cbo_unit3.SelectedIndex = 4
            Schuif(f.hsb_unit3_w, 200)
            Reken(f)
            ' Choice 4 with the bar at 200 shows 1033 mB, 20 above the starting 1013.
            Assert.Equal("1033 mB", f.Lbl_UNIT3_ld.Text)

            ' Every choice 0 to 6 of each section is run, and each section is left at choice 6
            ' while the next one is cycled.
            For Each sectie In {f.Cbo_unit3, f.Cbo_unit4, f.Cbo_unit5}
                For keuze = 0 To 6
                    sectie.SelectedIndex = keuze
                    Reken(f)
                    GeenNaN(f, sectie.Name & " " & sectie.Text)
                Next
                sectie.SelectedIndex = 6
            Next
        Finally
            f.Close()
        End Try
    End Sub
End Class
