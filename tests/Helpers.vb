Imports System.Reflection
Imports Microsoft.VisualBasic

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Calls the forms' own private handlers, as their controls would.
''' </summary>
Module Helpers
    Public Function Roep(ByVal doel As Object, ByVal naam As String, ParamArray args() As Object) As Object
        Dim m As MethodInfo = doel.GetType().GetMethod(naam, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Return m.Invoke(doel, args)
    End Function

    Public Function Veld(ByVal doel As Object, ByVal naam As String) As Object
        Return doel.GetType().GetField(naam, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(doel)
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
End Module
