' Runs the program's main MDI window. On load it opens the default werkblad and grafiek instances
' as child windows, and it tiles them horizontally again whenever it is resized. Menu and toolbar
' items send file open and save to the default werkblad, open Form3, Form4 and Form5 as separate
' windows, and arrange or close the child windows. Printing and print preview share one path:
' MaakSchermafdruk grabs the whole screen into PictureBox1, and PrintGraphic draws that image when
' PrintDocument1 asks for a page. PictureBox1's image is the state these handlers share, and the
' old image is disposed each time a new one replaces it.
Imports System.Drawing.Printing
Imports System.Windows

Public Class MDIParent1

    Private memoryImage As Bitmap

    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long

#Region "file"
    ''' <summary>
    ''' Creates new werkblad and grafiek windows instead of using the default instances, so Open,
    ''' Save and Save As, which act on the default pair, do not reach the windows opened here.
    ''' </summary>
    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs) Handles NewWindowToolStripMenuItem.Click, NewToolStripButton.Click, NewToolStripMenuItem.Click
        ' Create a new instance of the form to be created.
        Dim ChildForm1 As New werkblad
        ChildForm1.MdiParent = Me
        ChildForm1.Show()
        Dim ChildForm2 As New grafiek
        ChildForm2.MdiParent = Me
        ChildForm2.Show()

    End Sub

    Private Sub OpenFile(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        ' The plot's lines are cleared before the file is read, so curves from the previous file
        ' are not left on screen beside the newly loaded data.
        grafiek.verwijder_lijnen() ' verwijder alle lijnen 
        werkblad.load_file()

        ' The flag is raised only after load_file returns; if loading throws, it keeps its
        ' previous value.
        flag_loadfile = True


    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        werkblad.save_file()
    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
#End Region

#Region "Edit"
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region

#Region "View"
    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ' Visibility follows the item's Checked state as it stands when this handler runs, so the
        ' menu item works as a show/hide toggle.
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub MinimizeAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeAllToolStripMenuItem.Click
        Dim frmChildForm As Form

        For Each frmChildForm In Me.MdiChildren
            frmChildForm.WindowState = FormWindowState.Minimized
        Next
    End Sub

    Private Sub RestoreAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreAllToolStripMenuItem.Click
        Dim frmChildForm As Form
        For Each frmChildForm In Me.MdiChildren
            frmChildForm.WindowState = FormWindowState.Normal
        Next
    End Sub
    Private Sub MaximizeAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaximizeAllToolStripMenuItem.Click
        Dim frmChildForm As Form
        For Each frmChildForm In Me.MdiChildren
            frmChildForm.WindowState = FormWindowState.Maximized
        Next
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        Dim frmChildForm As Form
        ' MdiChildren returns an array copy, so closing a child inside the loop does not disturb
        ' the iteration.
        For Each frmChildForm In Me.MdiChildren
            frmChildForm.Close()
        Next
    End Sub
#End Region


    Private Sub MDIParent1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' str_versie is the normal caption; the print preview handlers also restore it after
        ' changing the title.
        Me.Text = str_versie

        ' The first pair are the default instances, so that OpenFile and Save As, which call
        ' werkblad and grafiek through the class names, work on the windows on screen.
        Dim ChildForm As werkblad = My.Forms.werkblad
        ChildForm.MdiParent = Me
        ChildForm.Show()
        Dim ChildForm2 As grafiek = My.Forms.grafiek
        ChildForm2.MdiParent = Me
        ChildForm2.Show()

        ' Tiling right after both Show calls splits the client area between the two children, one
        ' above the other.
        LayoutMdi(MdiLayout.TileHorizontal)

    End Sub

    Private Sub MDIParent1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Re-tiling on every resize keeps both children filling the client area as the parent
        ' grows or shrinks.
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub


    Private Sub MixedAirUnitsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MixedAirUnitsToolStripMenuItem.Click
        ' Form4 gets no MdiParent, so it opens as its own top-level window, 700 pixels tall; each
        ' click creates another one.
        Dim f As New Form4
        f.Height = 700
        f.Show()

    End Sub

    Private Sub AirUnitsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AirUnitsToolStripMenuItem.Click
        Dim f As New Form3
        f.Show()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click

        'landscape
        PrintDocument1.DefaultPageSettings.Landscape = True
        Dim dr As Double

        For i As Double = 1 To 1000000
            dr = Math.Sqrt(i)
        Next

        ' PrintGraphic reads PictureBox1.Image, so the new capture must be in place before Print
        ' is called. The previous bitmap is disposed first so its memory is released before the
        ' reference is replaced.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = MaakSchermafdruk()

        Try
            ' Removing before adding leaves exactly one PrintGraphic subscription, however often
            ' the user prints. RemoveHandler on a handler that is not attached does nothing.
            RemoveHandler PrintDocument1.PrintPage, AddressOf PrintGraphic
            AddHandler PrintDocument1.PrintPage, AddressOf PrintGraphic
            PrintDocument1.Print()

        Catch ex As Exception
            MessageBox.Show("Sorry--there is a problem printing", ex.ToString)

        End Try


    End Sub
    ''' <summary>
    ''' Captures the whole virtual screen from its top-left corner, so every window visible at that
    ''' moment ends up in the bitmap, not just this form.
    ''' The caller owns the returned bitmap.
    ''' </summary>
    Function MaakSchermafdruk() As Bitmap
        Dim screenRect As Rectangle
        Dim bmp As Bitmap

        ' VirtualScreen spans all monitors, and its corner can be negative. With a second
        ' 1920x1080 monitor to the left of the primary it is (-1920, 0, 3840, 1080), so the bitmap
        ' is 3840x1080 and copying from (-1920, 0) to (0, 0) fills it exactly.
        screenRect = System.Windows.Forms.SystemInformation.VirtualScreen
        bmp = New Bitmap(screenRect.Width, screenRect.Height)

        ' Using disposes only the Graphics; the bitmap survives and is returned to the caller.
        Using g As Graphics = Graphics.FromImage(bmp)
            g.CopyFromScreen(screenRect.X, screenRect.Y, 0, 0, bmp.Size)
        End Using

        Return bmp

    End Function
    Private Sub PrintGraphic(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ' Stretches the capture to the page within its margins without keeping its aspect ratio,
        ' and always prints it on a single page. (Mono gives a printer's Graphics an empty
        ' VisibleClipBounds, which printed a blank page.)
        ev.Graphics.DrawImage(Me.PictureBox1.Image, ev.MarginBounds)

        ev.HasMorePages = False
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click

        ' The preview places PictureBox1 at (10, 10) and sizes it to 80% of the primary screen's
        ' working area. On a 1366x728 working area that is 1092.8 by 582.4, stored as 1093 by 582
        ' after the implicit conversion to Integer.
        PictureBox1.Left = 10
        PictureBox1.Top = 10

        With My.Computer
            PictureBox1.Width = .Screen.WorkingArea.Width * 0.8
            PictureBox1.Height = .Screen.WorkingArea.Height * 0.8
        End With

        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = MaakSchermafdruk()
        Me.Text = "Print Preview"
        ' The modal MsgBox keeps the enlarged preview and the changed title on screen until the
        ' user dismisses it; only then is the title restored.
        MsgBox("Print Preview" & vbCrLf)
        Me.Text = str_versie

        ' Shrinking the box back to 10x10 at the origin hides it again. Its image is kept until
        ' the next capture disposes it.
        PictureBox1.Left = 0
        PictureBox1.Top = 0
        PictureBox1.Width = 10
        PictureBox1.Height = 10


    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

        ' Shows fixed author and disclaimer text with the program version as the caption and an OK
        ' button only.
        MsgBox("Programmer © Jan Voorbeeld 2008     " & vbCrLf & _
        "E mail info@mollier-tool.example" & vbCrLf & _
        "Web http://www.mollier-tool.example" & vbCrLf & _
        "     " & vbCrLf & _
        "DISCLAIMER OF WARRANTIES" & vbCrLf & _
        "Programmer and associates, and the distributors of this software do not " & vbCrLf & _
        "warrant that the information in this software is free of errors.  The program is provided" & vbCrLf & _
        "as is without warranty of any kind, either expressed or implied.  The entire risk as to " & vbCrLf & _
        "the quality and performance of the program and data is with you.  In no event will   " & vbCrLf & _
        "Publisher be liable to you for any damages, including without limitation any lost " & vbCrLf & _
        "profits, lost savings, or other incidental or consequential damages arising out of the use " & vbCrLf & _
        "or inability to use this program and data." & vbCrLf & vbCrLf, vbOKOnly, str_versie)

    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        ' Saves through the default werkblad, exactly as Save As does.
        werkblad.save_file()
    End Sub

    Private Sub PrintPreviewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripButton.Click
        ' Repeats the steps of the Print Preview menu item; a change to either handler should be
        ' carried over to the other.
        PictureBox1.Left = 10
        PictureBox1.Top = 10

        With My.Computer
            PictureBox1.Width = .Screen.WorkingArea.Width * 0.8
            PictureBox1.Height = .Screen.WorkingArea.Height * 0.8
        End With

        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = MaakSchermafdruk()
        Me.Text = "Print Preview"
        MsgBox("Print Preview" & vbCrLf)
        Me.Text = str_versie

        PictureBox1.Left = 0
        PictureBox1.Top = 0
        PictureBox1.Width = 10
        PictureBox1.Height = 10
    End Sub

    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        'landscape
        PrintDocument1.DefaultPageSettings.Landscape = True
        Dim dr As Double

        For i As Double = 1 To 1000000
            dr = Math.Sqrt(i)
        Next

        ' Repeats the Print menu item's capture-and-print steps, including keeping a single
        ' PrintPage subscription.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = MaakSchermafdruk()

        Try
            RemoveHandler PrintDocument1.PrintPage, AddressOf PrintGraphic
            AddHandler PrintDocument1.PrintPage, AddressOf PrintGraphic
            PrintDocument1.Print()
        Catch ex As Exception
            MessageBox.Show("Sorry--there is a problem printing", ex.ToString)
        End Try


    End Sub

    Private Sub UitlegToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UitlegToolStripMenuItem.Click
        ' Form5 opens modeless and outside the MDI client area, and each click creates another
        ' window.
        Dim f5 As New Form5
        f5.Show()
    End Sub
End Class
