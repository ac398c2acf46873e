Imports System.Reflection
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
        Dim app As Object = Activator.CreateInstance(GetType(MDIParent1).Assembly.GetType("mollier_v343.My.MyApplication"), True)
        Roep(app, "OnCreateMainForm")
        Dim hoofd As MDIParent1 = GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app)
        hoofd.Show()
        Application.DoEvents()
        Return hoofd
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
