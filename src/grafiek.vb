' Declares the fields and lifetime code of a Windows Forms window that draws charts with the
' ZedGraph library. It holds control fields declared WithEvents, twenty PointPairList buffers for
' curve points, fixed-size arrays of arrow and text annotation objects, and a few settings and
' flags. The constructor runs InitializeComponent before anything else, because control fields
' hold Nothing until they are assigned. Dispose releases the components container and then the
' base Form.
Imports ZedGraph
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class grafiek
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in the partial class attach to these controls through Handles
    ''' clauses, and assigning a new object to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents line_20 As System.Windows.Forms.RadioButton
    Friend WithEvents tbp_thicness As System.Windows.Forms.TabPage
    Friend WithEvents Tbp_lines As System.Windows.Forms.TabPage
    Friend WithEvents Tbp_air_pressure As System.Windows.Forms.TabPage
    Friend WithEvents Tbp_Temp_Range As System.Windows.Forms.TabPage
    Friend WithEvents Tbp_raster As System.Windows.Forms.TabPage
    Friend WithEvents Tbp_clear As System.Windows.Forms.TabPage
    Friend WithEvents Rbtn_lw_4 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn_lw_3 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn_lw_2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn_lw_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_dampdruk As System.Windows.Forms.CheckBox
    Friend WithEvents chk_wet_bulb As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Soortelijke_massa As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Enthalpie As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_air_pressure As System.Windows.Forms.Label
    Friend WithEvents Cmb_temp_range As System.Windows.Forms.ComboBox
    Friend WithEvents Chkb_Y_Major As System.Windows.Forms.CheckBox
    Friend WithEvents Chkb_Y_minor As System.Windows.Forms.CheckBox
    Friend WithEvents Chkb_X_Major As System.Windows.Forms.CheckBox
    Friend WithEvents Chkb_X_minor As System.Windows.Forms.CheckBox
    Friend WithEvents btn_verwijder_lijnen As System.Windows.Forms.Button
    Friend WithEvents hsb_druk As System.Windows.Forms.HScrollBar
    Friend WithEvents Lbl_status As System.Windows.Forms.Label
    Friend WithEvents Timer_zg1 As System.Windows.Forms.Timer
    Friend WithEvents timer_load As System.Windows.Forms.Timer
    Friend WithEvents Website_link As System.Windows.Forms.LinkLabel

    Dim Curve As CurveItem
    ''' <summary>
    ''' Each list is created with the form, so points can be added without first checking for
    ''' Nothing; the lists run from list_5 to list_100 in steps of 5.
    ''' </summary>
    Dim list_5 As New PointPairList
    Dim list_10 As New PointPairList

    Dim list_15 As New PointPairList
    Dim list_20 As New PointPairList
    Dim list_25 As New PointPairList

    Dim list_30 As New PointPairList
    Dim list_35 As New PointPairList
    Dim list_40 As New PointPairList
    Dim list_45 As New PointPairList
    Dim list_50 As New PointPairList
    Dim list_55 As New PointPairList
    Dim list_60 As New PointPairList
    Dim list_65 As New PointPairList
    Dim list_70 As New PointPairList
    Dim list_75 As New PointPairList
    Dim list_80 As New PointPairList
    Dim list_85 As New PointPairList
    Dim list_90 As New PointPairList
    Dim list_95 As New PointPairList
    Dim list_100 As New PointPairList

    ''' <summary>
    ''' A VB array bound is the upper index, so pijl(101) and tekst(101) have 102 slots each,
    ''' indices 0 to 101, all starting as Nothing.
    ''' </summary>
    Dim pijl(101) As ArrowObj   'pijltjes
    Dim tekst(101) As TextObj    'teksten

    ''' <summary>
    ''' ent_tekst and dampdruk_tekst have 202 slots each, while sm_tekst and wetbulb_tekst have 12.
    ''' </summary>
    Dim ent_tekst(201) As TextObj    'teksten
    Dim sm_tekst(11) As TextObj    'teksten
    Dim wetbulb_tekst(11) As TextObj    'teksten

    Dim dampdruk_tekst(201) As TextObj    'teksten
    Dim m As Double = 0
    Dim x As Integer = 0
    Dim str_pt As String = ""
    ''' <summary>
    ''' These start at 5, 30 and 80.
    ''' </summary>
    Dim grafiek_keuze As Integer = 5
    Dim grafiek_min As Integer = 30
    Dim grafiek_max As Integer = 80

    Dim offset_x As Double = 0.3
    Dim offset_y As Double = 0.3

    ''' <summary>
    ''' All flags start False, and lijn_dikte starts at 2.
    ''' </summary>
    Private flag_lijnen_dikte As Boolean = False
    Private lijn_dikte As Integer = 2

    Private startflag_lijnen_10 As Boolean = False

    Private startflag_lijnen_20 As Boolean = False

    Private startflag_lijn_dikte As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed objects are released only when disposing is True, meaning a call from code
        ' rather than the finalizer. The check for Nothing covers a form with no components
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the Form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub
End Class
