' These tests start the program's main window, take its diagram and worksheet children and drive
' them the way a user would, with clicks on diagram lines, timer ticks, toolbar buttons and queued
' answers for dialogs. They then check the global row array tabellen and other shared globals such
' as punt_teller, luchtdruk and ld. A point becomes a worksheet row only after a click on the
' diagram and then a tick of the worksheet timer, so every step follows that order.
' Berekening2Tests calls werkblad.berekening2 directly on fresh rows after setting the globals it
' reads.
Imports System.Linq
Imports ZedGraph

''' <summary>
''' The Mollier diagram and the worksheet in the main window, as the program starts them.
''' </summary>
Public Class WerkbladTests
    Private hoofd As MDIParent1
    Private g As grafiek
    Private w As werkblad

    Private Sub Start()
        hoofd = StartProgramma()
        g = hoofd.MdiChildren.OfType(Of grafiek)().First()
        w = hoofd.MdiChildren.OfType(Of werkblad)().First()
        ' One tick right after start lets the worksheet run its first timer pass before any point
        ' exists, so row 0 already holds its header text when the tests read it.
        Tik(w.Timer1)
    End Sub

    ''' <summary>A click on the diagram, then the worksheet's tick that computes the row.</summary>
    Private Sub Punt(ByVal lijn As String, ByVal index As Integer)
        KlikOpLijn(g, lijn, index)
        Tik(w.Timer1)
    End Sub

    Private Sub Wis()
        g.Tbc_settings.SelectedTab = g.Tbp_clear
        g.btn_verwijder_lijnen.PerformClick()
    End Sub

    ''' <summary>
    ''' Lists the diagram's graph objects in order, joined by commas: a text object gives its text
    ''' and any other object gives its type name, so "1,2,ArrowObj" means two point labels and an
    ''' arrow.
    ''' </summary>
    Private Function Objecten() As String
        Return String.Join(",", g.Zg1.GraphPane.GraphObjList.Select(Function(o) If(TypeOf o Is TextObj, CType(o, TextObj).Text, o.GetType().Name)))
    End Function

    <Fact>
    Public Sub Klik_op_vochtlijn_maakt_punt_rij_en_pijl()
        Start()
        Try
            ' Row 0 is the header row and holds unit text, not numbers.
            Assert.Equal(" 'C", tabellen(0).Droge_bol)
            Punt("50", 200)
            Dim r = tabellen(1)
            Assert.Equal(1, r.N)
            Assert.Equal(50.0, r.Droge_bol)
            Assert.Equal(50.0, r.rel_vocht)
            Assert.Equal(40.4, r.Abs_vocht)
            Assert.Equal(152.9, r.Enthalpie)
            Assert.Equal(36.7, r.Dauwpunt)
            Assert.Equal(6.17, r.Dampspanning)
            Assert.Equal(1.07, r.Soort_Mas)
            Assert.Equal(0.93, r.Soort_Vol)
            ' Row 1 opens a pair, so it shows "." for its difference.
            Assert.Equal(".", r.Delta_A)
            Punt("80", 200)
            ' Row 2 is measured against row 1: Delta_A is 67.2 minus 40.4, which is 26.8, and
            ' Delta_E is 221.3 minus 152.9, which is 68.4.
            Assert.Equal(67.2, tabellen(2).Abs_vocht)
            Assert.Equal(26.8, tabellen(2).Delta_A)
            Assert.Equal(68.4, tabellen(2).Delta_E)
            Assert.Equal("1,2,ArrowObj", Objecten())
            ' Moving the mouse over the 80 line updates the status label to that line's relative
            ' humidity.
            Roep(g.Zg1, "OnMouseMove", Plek(g, "80", 200))
            Assert.Equal("80% RV", g.Lbl_status.Text)
        Finally
            ' Closing in Finally means a failed assertion does not leave the main window open for
            ' the next test.
            hoofd.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Tabs_lijnen_dikte_families_raster_en_wissen()
        Start()
        Try
            Punt("50", 200)
            g.line_10.Checked = True
            ' Checking line_10 and then line_20 sets the number of curves to 10 and then 20.
            Assert.Equal(10, g.Zg1.GraphPane.CurveList.Count)
            g.line_20.Checked = True
            Assert.Equal(20, g.Zg1.GraphPane.CurveList.Count)
            g.Rbtn_lw_4.Checked = True
            Assert.Equal(4, CType(g.Zg1.GraphPane.CurveList(0), LineItem).Symbol.Size)
            ' Only one point has been placed, so there is a single label and no arrow.
            Assert.Equal("1", Objecten())
            ' Each overlay family must add graph objects when it is checked and must restore the
            ' exact count when it is unchecked.
            For Each familie In {g.chk_Enthalpie, g.Chk_Soortelijke_massa, g.chk_wet_bulb, g.Chk_dampdruk}
                Dim voor = g.Zg1.GraphPane.GraphObjList.Count
                familie.Checked = True
                Assert.True(g.Zg1.GraphPane.GraphObjList.Count > voor, familie.Name)
                familie.Checked = False
                Assert.Equal(voor, g.Zg1.GraphPane.GraphObjList.Count)
            Next
            g.Chkb_X_Major.Checked = False
            g.Chkb_Y_minor.Checked = False
            Assert.False(g.Zg1.GraphPane.XAxis.MajorGrid.IsVisible)
            Assert.False(g.Zg1.GraphPane.YAxis.MinorGrid.IsVisible)
            Wis()
            ' Wis clears the point counter and every graph object.
            Assert.Equal(0, punt_teller)
            Assert.Equal("", Objecten())
        Finally
            hoofd.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Hoogte_zet_luchtdruk_titel_en_lijnen()
        Start()
        Try
            Punt("50", 200)
            Dim x100 = g.Zg1.GraphPane.CurveList.First(Function(c) c.Label.Text = "100").Points(0).X
            Schuif(g.hsb_druk, 960)
            ' The expected ld is luchtdruk divided by ten: 913 gives 91.3.
            Assert.Equal(913, luchtdruk)
            Assert.Equal(91.3, ld)
            Assert.Equal("Mollier Diagram 913 mBar   Hoogte 960 Meter ", g.Zg1.GraphPane.Title.Text)
            Assert.Equal("913 mBar   Hoogte 960 Meter ", g.Lbl_air_pressure.Text)
            ' A change of height also clears the placed points.
            Assert.Equal(0, punt_teller)
            ' less air per m³: more water at saturation
            Assert.True(g.Zg1.GraphPane.CurveList.First(Function(c) c.Label.Text = "100").Points(0).X > x100 * 1.1)
        Finally
            hoofd.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Temperatuurbereik_alleen_deze_editie()
        Start()
        Try
            g.Cmb_temp_range.SelectedIndex = 4
            ' Index 4 gives 20 curves with a Y scale that starts at 30.
            Assert.Equal(20, g.Zg1.GraphPane.CurveList.Count)
            Assert.Equal(30, g.Zg1.GraphPane.YAxis.Scale.Min)
            ' One OK answer is queued for choosing index 0. After that the Y scale still starts at
            ' 30, so the range stays as it was.
            Using a As New Antwoorden(Antwoorden.Melding(DialogResult.OK))
                g.Cmb_temp_range.SelectedIndex = 0
                Assert.Equal(0, a.Over)
            End Using
            Assert.Equal(30, g.Zg1.GraphPane.YAxis.Scale.Min)
        Finally
            hoofd.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Rijkop_verwijdert_rij_en_plaatst_nieuw_punt()
        Start()
        Try
            Punt("50", 200)
            Punt("80", 200)
            Using a As New Antwoorden(Antwoorden.Melding(DialogResult.Yes), Antwoorden.Melding(DialogResult.Yes))
                Dim r As Drawing.Rectangle = w.DataGridView1.GetRowDisplayRectangle(2, False)
                ' This clicks the middle of row 2's header. Both queued Yes answers are needed,
                ' and afterwards the row is emptied and the flag for a new point is set.
                Roep(w.DataGridView1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, w.DataGridView1.RowHeadersWidth \ 2, r.Y + r.Height \ 2, 0))
            End Using
            Assert.Null(tabellen(2).N)
            Assert.True(flag_maak_nieuw_punt)
            ' saved before it is placed again: a message, and the program goes on
            Using a As New Antwoorden(Antwoorden.Melding(DialogResult.OK))
                hoofd.SaveToolStripButton.PerformClick()
                Assert.Equal(0, a.Over)
            End Using
            Tik(g.Timer_zg1)
            Punt("20", 300)
            ' The new point takes the free number 2 and fills row 2 again: Delta_A is 20.0 minus
            ' 40.4, which is -20.4.
            Assert.Equal(2, punt_teller)
            Assert.Equal(2, tabellen(2).N)
            Assert.Equal(20.0, tabellen(2).rel_vocht)
            Assert.Equal(20.0, tabellen(2).Abs_vocht)
            Assert.Equal(-20.4, tabellen(2).Delta_A)
            ' Distinct removes labels that appear more than once, so the check only looks at which
            ' objects exist.
            Assert.Equal("1,2,ArrowObj", String.Join(",", Objecten().Split(","c).Distinct()))
        Finally
            hoofd.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Opslaan_als_csv_en_weer_openen()
        Start()
        Dim pad = IO.Path.Combine(IO.Path.GetTempPath(), "mollierv343_test.csv")
        Try
            Punt("50", 200)
            Punt("80", 200)
            Punt("30", 200)
            ' The file is deleted first so that the lines read afterwards come from this save
            ' alone.
            If IO.File.Exists(pad) Then IO.File.Delete(pad)
            Using a As New Antwoorden(Antwoorden.Bestand(w.SaveFileDialog1, pad))
                hoofd.SaveAsToolStripMenuItem.PerformClick()
            End Using
            Dim regels = IO.File.ReadAllLines(pad)
            ' The file holds one header line and one line per point, all separated by semicolons
            ' and with dots as decimal points.
            Assert.Equal(4, regels.Length)
            Assert.StartsWith("N ;Commentaar;Droge_Bol 'C;", regels(0))
            Assert.Equal("2;;50;;80;67.2;26.8;221.3;68.4;50;0;6.3;2.5;165;65.8;45.5;9.88;1.05;0.95;0;1013;67.2;50", regels(2))

            Wis()
            Using a As New Antwoorden(Antwoorden.Bestand(w.OpenFileDialog1, pad))
                hoofd.OpenToolStripMenuItem.PerformClick()
            End Using
            Assert.Equal(3, punt_teller)
            ' After the file is opened, a value comes back as its text, not as a number.
            Assert.Equal("67.2", tabellen(2).Abs_vocht)
            Assert.Equal(" 'C", tabellen(0).Droge_bol)
            Tik(g.Timer_zg1)
            ' These two ticks redraw the loaded points so their labels and arrow can be checked.
            Tik(g.timer_load)
            Assert.Equal("1,2,ArrowObj,3", String.Join(",", Objecten().Split(","c).Distinct()))

            ' a cancelled open leaves the worksheet as Clear does: the next point is point 1
            Using a As New Antwoorden(Antwoorden.Annuleren(w.OpenFileDialog1))
                hoofd.OpenToolStripButton.PerformClick()
            End Using
            Punt("50", 200)
            Assert.Equal(1, punt_teller)
            Assert.Equal(40.4, tabellen(1).Abs_vocht)
            Assert.Equal(" 'C", tabellen(0).Droge_bol)
        Finally
            hoofd.Close()
            ' The temporary file is removed even when an assertion fails.
            IO.File.Delete(pad)
        End Try
    End Sub
End Class

''' <summary>
''' The rules of werkblad.berekening2 that every worksheet row rests on.
''' </summary>
Public Class Berekening2Tests
    ''' <summary>
    ''' This builds one row on its own. It gives the row a fresh Cls_tabel, sets the globals
    ''' berekening2 reads and disposes the form afterwards.
    ''' </summary>
    Private Shared Function Rij(ByVal n As Integer, ByVal t As Double, ByVal rv As Double) As Cls_tabel
        tabellen(n) = New Cls_tabel
        temp_grafiek = t
        ld = 101.3
        Using w As New werkblad
            w.berekening2(n, t, rv)
        End Using
        Return tabellen(n)
    End Function

    <Fact>
    Public Sub Relatieve_vochtigheid_nul_neemt_het_vocht()
        av = 0.007264
        Dim r = Rij(1, 20, 0)
        ' With a relative humidity of zero, the expected Abs_vocht of 7.3 is av set just above,
        ' 0.007264, times 1000 and rounded to one decimal.
        Assert.Equal(7.3, r.Abs_vocht)
        Assert.Equal(1.17, r.Dampspanning)
        Assert.Equal(9.3, r.Dauwpunt)
        Assert.Equal(38.1, r.Enthalpie)
        Assert.Equal(13.8, r.Natte_bol)
    End Sub

    <Fact>
    Public Sub Natte_bol_niet_boven_droge_bol()
        av = 0.013
        ' A moisture value set this high at 15 degrees must not push the wet bulb above the dry
        ' bulb, so the row reports 15.0.
        Assert.Equal(15.0, Rij(1, 15, 0).Natte_bol)
    End Sub

    <Fact>
    Public Sub Paren_van_punten()
        Using w As New werkblad
            For n = 1 To 4
                tabellen(n) = New Cls_tabel
            Next
            ld = 101.3
            temp_grafiek = 20 : w.berekening2(1, 20, 0.5)
            temp_grafiek = 25 : w.berekening2(2, 25, 0.5)
            temp_grafiek = 10 : w.berekening2(3, 10, 0.5)
            temp_grafiek = 15 : w.berekening2(4, 15, 0.5)
        End Using
        ' Rows are paired as 1 with 2 and 3 with 4. For the first pair, Delta_L is 25 minus 20,
        ' which is 5.0, while row 3 starts a new pair and shows ".". For the second pair, Delta_L
        ' is 15 minus 10, which is 5.0.
        Assert.Equal(2.6, tabellen(2).Delta_A)
        Assert.Equal(5.0, tabellen(2).Delta_L)
        Assert.Equal(".", tabellen(3).Delta_A)
        Assert.Equal(1.5, tabellen(4).Delta_A)
        Assert.Equal(5.0, tabellen(4).Delta_L)
    End Sub
End Class
