' Starts the whole program and works the main window's menu items and toolbar buttons: new
' windows, arranging MDI children, showing and hiding bars, printing and print preview, the about
' box and help window, and Form4's info button for each recovery type. Message boxes are answered
' by an Antwoorden created before the click, because PerformClick returns only when the modal
' window has closed. Printing is checked through the size of the new PDF it leaves in the home
' folder.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Linq

''' <summary>
''' The main window's menus and toolbar, printing, and the info and help windows.
''' </summary>
Public Class HoofdvensterTests
    <Fact>
    Public Sub Nieuw_venster_geeft_een_tweede_werkblad_en_grafiek_die_werken()
        Dim hoofd = StartProgramma()
        Try
            hoofd.NewToolStripMenuItem.PerformClick()
            ' The two startup children plus a new werkblad and grafiek make four.
            Assert.Equal(4, hoofd.MdiChildren.Length)
            Dim g = hoofd.MdiChildren.OfType(Of grafiek)().Last()
            Dim w = hoofd.MdiChildren.OfType(Of werkblad)().Last()
            Assert.Equal(20, g.Zg1.GraphPane.CurveList.Count)
            ' One tick before the click and one after; the tick after the click on point 200 of
            ' the 50 line turns it into worksheet row 1, with 40.4 g/kg.
            Tik(w.Timer1)
            KlikOpLijn(g, "50", 200)
            Tik(w.Timer1)
            Assert.Equal(1, punt_teller)
            Assert.Equal(40.4, tabellen(1).Abs_vocht)
            hoofd.NewToolStripButton.PerformClick()
            ' The toolbar button and the New Window item each add another pair, giving eight
            ' children.
            hoofd.NewWindowToolStripMenuItem.PerformClick()
            Assert.Equal(8, hoofd.MdiChildren.Length)
        Finally
            hoofd.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Vensters_schikken_en_sluiten()
        Dim hoofd = StartProgramma()
        Try
            hoofd.MinimizeAllToolStripMenuItem.PerformClick()
            Assert.All(hoofd.MdiChildren, Sub(f) Assert.Equal(FormWindowState.Minimized, f.WindowState))
            hoofd.MaximizeAllToolStripMenuItem.PerformClick()
            ' Mono keeps one MDI child maximized at a time
            Assert.Contains(hoofd.MdiChildren, Function(f) f.WindowState = FormWindowState.Maximized)
            hoofd.RestoreAllToolStripMenuItem.PerformClick()
            Assert.All(hoofd.MdiChildren, Sub(f) Assert.Equal(FormWindowState.Normal, f.WindowState))
            hoofd.CascadeToolStripMenuItem.PerformClick()
            Dim kinderen = hoofd.MdiChildren
            Assert.NotEqual(kinderen(0).Location, kinderen(1).Location)
            hoofd.TileHorizontalToolStripMenuItem.PerformClick()
            ' Tiled horizontally, children share their Left and differ in Top.
            Assert.Equal(kinderen(0).Left, kinderen(1).Left)
            Assert.NotEqual(kinderen(0).Top, kinderen(1).Top)
            hoofd.CloseAllToolStripMenuItem.PerformClick()
            ' DoEvents lets the closing children leave MdiChildren before it is checked.
            Application.DoEvents()
            Assert.Empty(hoofd.MdiChildren)
            hoofd.ExitToolStripMenuItem.PerformClick()
            ' Exit only hides the main window here, so Close in Finally still runs.
            Assert.False(hoofd.Visible)
        Finally
            hoofd.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Werkbalk_en_statusbalk_aan_en_uit()
        Dim hoofd = StartProgramma()
        Try
            ' Each item toggles its bar, so a second click shows it again.
            hoofd.ToolBarToolStripMenuItem.PerformClick()
            hoofd.StatusBarToolStripMenuItem.PerformClick()
            Assert.False(hoofd.ToolStrip.Visible)
            Assert.False(hoofd.StatusStrip.Visible)
            hoofd.ToolBarToolStripMenuItem.PerformClick()
            hoofd.StatusBarToolStripMenuItem.PerformClick()
            Assert.True(hoofd.ToolStrip.Visible)
            Assert.True(hoofd.StatusStrip.Visible)
        Finally
            hoofd.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Afdrukken_drukt_de_schermafdruk_af()
        Dim hoofd = StartProgramma()
        Dim voor = Pdfs()
        Try
            hoofd.PrintToolStripMenuItem.PerformClick()
            Dim beeld = hoofd.PictureBox1.Image
            ' The print path captures the whole virtual screen into PictureBox1.
            Assert.Equal(SystemInformation.VirtualScreen.Size, beeld.Size)
            ' a blank page is about 1 kB, one with the capture on it tens of kB
            Assert.True(NieuwePdfGrootte(voor) > 10000)
        Finally
            hoofd.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Afdrukken_zonder_printer_meldt_het()
        Dim hoofd = StartProgramma()
        Try
            ' a printer that isn't there
            GetType(PrinterSettings).GetField("printer_name", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(hoofd.PrintDocument1.PrinterSettings, "geen_printer")
            Using a As New Antwoorden(Antwoorden.Melding(DialogResult.OK))
                hoofd.PrintToolStripButton.PerformClick()
            End Using
            Assert.Equal("Sorry--there is a problem printing", Antwoorden.LaatsteMelding)
        Finally
            hoofd.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Afdrukvoorbeeld_toont_de_schermafdruk_groot_tot_de_melding_sluit()
        Dim hoofd = StartProgramma()
        Try
            ' The cast makes the array's element type ToolStripItem, so the menu item and toolbar
            ' button are both tried.
            For Each knop In {CType(hoofd.PrintPreviewToolStripMenuItem, ToolStripItem), hoofd.PrintPreviewToolStripButton}
                Dim grootte As Size
                Using a As New Antwoorden(Function()
                                              ' The size is read while the message box is open:
                                              ' PictureBox1 is then 80% of the working area wide,
                                              ' and back to 10×10 once the box is answered.
                                              grootte = hoofd.PictureBox1.Size
                                              Return Antwoorden.Melding(DialogResult.OK)()
                                          End Function)
                    knop.PerformClick()
                End Using
                Assert.Equal(CInt(Screen.PrimaryScreen.WorkingArea.Width * 0.8), grootte.Width)
                Assert.NotNull(hoofd.PictureBox1.Image)
                Assert.Equal(New Size(10, 10), hoofd.PictureBox1.Size)
            Next
        Finally
            hoofd.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Over_en_uitleg()
        Dim hoofd = StartProgramma()
        Try
            Using a As New Antwoorden(Antwoorden.Melding(DialogResult.OK))
                hoofd.AboutToolStripMenuItem.PerformClick()
                ' Over 0 shows the queued answer has been used up by the about box.
                Assert.Equal(0, a.Over)
                Assert.StartsWith("Programmer", Antwoorden.LaatsteMelding)
            End Using
            hoofd.UitlegToolStripMenuItem.PerformClick()
            Dim uitleg = Application.OpenForms.OfType(Of Form5)().Single()
            Assert.StartsWith("Wanneer je dubbel klikt", uitleg.TextBox1.Text)
            uitleg.Close()
        Finally
            hoofd.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Info_opent_het_venster_van_elke_soort_terugwinning()
        Dim f As New Form4
        f.Show()
        ' Types 4 to 7 share info_warmtepomp, so namen points each of them to the text of item 4;
        ' the text box must hold that item's trimmed name.
        Dim soorten = {GetType(info_twincoil), GetType(info_kruisstroomwisselaar), GetType(info_warmtewiel), GetType(info_kantherm),
                       GetType(info_warmtepomp), GetType(info_warmtepomp), GetType(info_warmtepomp), GetType(info_warmtepomp), GetType(Info_evmelor)}
        Dim namen = {0, 1, 2, 3, 4, 4, 4, 4, 8}
        Try
            For i = 0 To 8
                f.Cbo_wtw_k.SelectedIndex = i
                f.Info.PerformClick()
                ' Single by exact type requires each info window to be closed before the next is
                ' opened.
                Dim info As Form = Application.OpenForms.Cast(Of Form)().Single(Function(v) v.GetType() Is soorten(i))
                Dim tekst As TextBox = info.Controls("TextBox1")
                Assert.Equal(f.Cbo_wtw_k.Items(namen(i)).ToString().Trim(), tekst.Text)
                Assert.NotNull(CType(info.Controls("warmtepomp_3"), PictureBox).Image)
                info.Close()
            Next
        Finally
            f.Close()
        End Try
    End Sub
End Class
