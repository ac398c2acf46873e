' Partial form class whose field initializers create a fixed set of cls_unit and cls_varunit
' instances per form, alongside an Object grid and a private counter; the constructor then builds
' the designer controls, and Dispose releases the designer component container before base
' cleanup.
Partial Public Class Form4
    Inherits Form

    ''' <summary>
    ''' Field initializers run before the constructor body, so these instances already exist when
    ''' InitializeComponent executes.
    ''' </summary>
    Public obj_munit1a As New cls_unit
    Public obj_munit1b As New cls_unit
    Public obj_munit2a As New cls_unit
    Public obj_munit2b As New cls_unit
    Public obj_munit3a As New cls_unit
    Public obj_munit3b As New cls_unit
    Public obj_munit4a As New cls_unit
    Public obj_munit4b As New cls_unit
    Public obj_munit5a As New cls_unit
    Public obj_munit5b As New cls_unit
    Public obj_munit6a As New cls_unit
    Public obj_munit6b As New cls_unit
    Public obj_wtw_a As New cls_unit
    Public obj_wtw_b As New cls_unit
    Public obj_munit7a As New cls_unit
    Public obj_munit7b As New cls_unit
    Public obj_munit8 As New cls_unit
    Public obj_dauwpunt As New cls_unit
    Public obj_berekening As New cls_unit


    Public obj_mvarunit1 As New cls_varunit
    Public obj_mvarunit2 As New cls_varunit
    Public obj_mvarunit3 As New cls_varunit
    Public obj_mvarunit4 As New cls_varunit


    ''' <summary>
    ''' Bounds are inclusive upper indices, giving a 12 by 5 grid (0 to 11, 0 to 4) whose slots stay
    ''' Nothing until assigned.
    ''' </summary>
    Public org(11, 4) As Object
    ''' <summary>
    ''' Starts at zero for each new form instance.
    ''' </summary>
    Private teller_kleppen As Short = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
