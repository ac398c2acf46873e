Imports System.Reflection
Imports System.Linq
Imports Microsoft.VisualBasic

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program and works its controls as a user does.
''' </summary>
Module Helpers
    Public Function Roep(ByVal doel As Object, ByVal naam As String, ParamArray args() As Object) As Object
        Dim m As MethodInfo = doel.GetType().GetMethod(naam, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Return m.Invoke(doel, args)
    End Function

    ''' <summary>The main form as the program's own startup makes it, shown.</summary>
    Public Function StartProgramma() As MDIParent1
        ' the module's values as a new process has them
        punt_teller = 0 : oud_punt_teller = -1 : nieuw_punt_teller = 0
        hoogte = 0 : luchtdruk = 1013 : ld = luchtdruk / 10
        flag_loadfile = False : flag_maak_nieuw_punt = False : flag_vul_nieuw_punt = False
        flag_verwijder_row = False : flag_load_vul_nieuw_punt = False
        Dim app As Object = Activator.CreateInstance(GetType(MDIParent1).Assembly.GetType("mollier_v343.My.MyApplication"), True)
        Roep(app, "OnCreateMainForm")
        Dim hoofd As MDIParent1 = GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app)
        hoofd.Show()
        Application.DoEvents()
        Return hoofd
    End Function

    ''' <summary>The PDFs the stand-in printer has put in ~/PDF so far.</summary>
    Public Function Pdfs() As String()
        Dim map = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Return If(IO.Directory.Exists(map), IO.Directory.GetFiles(map), New String() {})
    End Function

    ''' <summary>Waits for the one PDF that is not among those before and gives its size.</summary>
    Public Function NieuwePdfGrootte(ByVal voor As String()) As Long
        Dim nieuw As String() = {}
        For i = 1 To 60
            nieuw = Pdfs().Except(voor).ToArray()
            If nieuw.Length > 0 Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.Single(nieuw)
        Threading.Thread.Sleep(1000)
        Return New IO.FileInfo(nieuw(0)).Length
    End Function

    ''' <summary>Clicks the diagram at a point of the humidity line with that label.</summary>
    Public Sub KlikOpLijn(ByVal g As grafiek, ByVal lijn As String, ByVal index As Integer)
        Dim muis = Plek(g, lijn, index)
        Roep(g.Zg1, "OnMouseDown", muis)
        Roep(g.Zg1, "OnMouseUp", muis)
    End Sub

    ''' <summary>The mouse at a point of the humidity line with that label.</summary>
    Public Function Plek(ByVal g As grafiek, ByVal lijn As String, ByVal index As Integer) As MouseEventArgs
        Dim punt = g.Zg1.GraphPane.CurveList.First(Function(c) c.Label.Text = lijn).Points(index)
        Dim p = g.Zg1.GraphPane.GeneralTransform(punt.X, punt.Y, ZedGraph.CoordType.AxisXYScale)
        Return New MouseEventArgs(MouseButtons.Left, 1, CInt(p.X), CInt(p.Y), 0)
    End Function

    ''' <summary>Moves a bar as the user does: its value, then its Scroll event.</summary>
    Public Sub Schuif(ByVal bar As ScrollBar, ByVal waarde As Integer)
        bar.Value = waarde
        Roep(bar, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, waarde))
    End Sub

    ''' <summary>Lets a timer tick n times.</summary>
    Public Sub Tik(ByVal timer As Timer, Optional ByVal n As Integer = 1)
        For i = 1 To n
            Roep(timer, "OnTick", EventArgs.Empty)
        Next
    End Sub

    ''' <summary>The number at the start of a label's text.</summary>
    Public Function Getal(ByVal c As Control) As Double
        Return Val(c.Text)
    End Function
End Module

''' <summary>
''' Answers the modal windows the program opens (message boxes, file dialogs), one after the
''' other, from a timer that runs inside their modal loop.
''' </summary>
Public Class Antwoorden
    Implements IDisposable
    Private ReadOnly wachtrij As Queue(Of Func(Of Boolean))
    Private WithEvents klok As New Timer With {.Interval = 100}
    Private tikken As Integer

    Public Sub New(ParamArray antwoorden() As Func(Of Boolean))
        wachtrij = New Queue(Of Func(Of Boolean))(antwoorden)
        klok.Start()
    End Sub

    Public ReadOnly Property Over As Integer
        Get
            Return wachtrij.Count
        End Get
    End Property

    Private Sub klok_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles klok.Tick
        If wachtrij.Count > 0 AndAlso wachtrij.Peek()() Then wachtrij.Dequeue() : tikken = 0
        ' a window nobody answers within 20 s is cancelled, so that the test fails instead of hanging
        tikken += 1
        If tikken > 200 Then
            For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(v) v.Modal).ToList()
                f.DialogResult = DialogResult.Cancel
            Next
        End If
    End Sub

    ''' <summary>The text of the last message box answered (Mono's message box form holds it).</summary>
    Public Shared LaatsteMelding As String

    Public Shared Function Melding(ByVal antwoord As DialogResult) As Func(Of Boolean)
        Return Function()
                   For Each f As Form In Application.OpenForms
                       If f.GetType().Name.Contains("MessageBox") AndAlso f.Visible Then
                           LaatsteMelding = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)
                           f.DialogResult = antwoord
                           Return True
                       End If
                   Next
                   Return False
               End Function
    End Function

    Public Shared Function Bestand(ByVal dialoog As FileDialog, ByVal pad As String) As Func(Of Boolean)
        Return Function()
                   If Not Zichtbaar(dialoog) Then Return False
                   Dim naam As ComboBox = GetType(FileDialog).GetField("fileNameComboBox", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dialoog)
                   Dim knop As Button = GetType(FileDialog).GetField("openSaveButton", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dialoog)
                   naam.Text = pad
                   knop.PerformClick()
                   Return True
               End Function
    End Function

    Private Shared Function Zichtbaar(ByVal dialoog As FileDialog) As Boolean
        Dim form As Form = GetType(CommonDialog).GetField("form", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dialoog)
        Return form IsNot Nothing AndAlso form.Visible
    End Function

    Public Shared Function Annuleren(ByVal dialoog As FileDialog) As Func(Of Boolean)
        Return Function()
                   If Not Zichtbaar(dialoog) Then Return False
                   CType(GetType(FileDialog).GetField("cancelButton", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dialoog), Button).PerformClick()
                   Return True
               End Function
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        klok.Dispose()
    End Sub
End Class
