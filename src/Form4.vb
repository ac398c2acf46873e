' Declares the fields of the designer-generated Form4 window: a bitmap, whole-number and
' single-precision drawing coordinates, a block of named single-precision quantities, one Boolean
' flag, and an import of the GDI BitBlt function. Option Strict Off lets values convert between
' these types implicitly.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System
Imports ZedGraph
Imports Microsoft.VisualBasic
Imports Microsoft.Win32

Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form4
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Stays Nothing until a bitmap is assigned to it.
    ''' </summary>
    Dim memoryImage As Bitmap

    'variabelen voor het tekenen
    Dim t As Long
    ''' <summary>
    ''' Long is 64-bit in Visual Basic .NET, and each coordinate field starts at 0.
    ''' </summary>
    Dim X As Long, Y As Long
    Dim xs As Long, ys As Long
    Dim xd As Long, yd As Long
    Dim alpha As Single
    Dim h As Single 'hoogte van driehoek
    Dim ax As Single
    Dim ay As Single
    Dim xr As Single
    Dim yr As Single
    Dim xnieuw As Long
    Dim ynieuw As Long

    ' belangrijkste objecten
    ' begin delen
    '--------------
    Private av As Single
    Private qm_buit As Single
    Private qm_rec As Single
    Private qm_toev As Single
    Private qm_toev_m3 As Single
    Private qm_toev_m3_h As Single
    Private qm_afv As Single
    ''' <summary>
    ''' Like every Single field here, it starts at 0.
    ''' </summary>
    Private delta_t As Single

    Private wtw_rendement As Single
    Private wtw_rendement_1 As Single
    Private wtw_rendement_2 As Single
    Private unit_1_cond As Single
    Private unit_2a_cond As Single
    Private unit_2b_cond As Single
    Private unit_3_cond As Single
    Private unit_4_cond As Single
    Private unit_5_cond As Single
    Private unit_6_cond As Single
    Private unit_7a_cond As Single
    Private unit_7b_cond As Single
    Private units_cond As Single
    Private unit_8_cond As Single
    Private flag_cond As Boolean
    Private tw_v_rend As Single
    Private v_terug As Single
    Private v_cond As Single
    'nieuw
    Private unit_3_max_av As Single
    Private unit_3_max_dt As Single
    Private unit_3_temp_av As Single
    Private unit_3_nieuw_temp As Single
    '-----------------
    Private unit_4_max_av As Single
    Private unit_4_max_dt As Single
    Private unit_4_temp_av As Single
    Private unit_4_nieuw_temp As Single
    '------------------------------------
    'nieuw
    Private unit_5_max_av As Single
    Private unit_5_max_dt As Single
    Private unit_5_temp_av As Single
    Private unit_5_nieuw_temp As Single
    '--------
    Private Const pi As Double = 3.1415
    Private str_rend As String

    ' declaratie van punten 
    ' grieckse letters
    Private x1 As Single
    Private y1 As Single
    Private x2 As Single
    Private y2 As Single
    ''' <summary>
    ''' Declared as Short rather than Boolean, so it can hold more than two states.
    ''' </summary>
    Private flag_start As Short
    Private tussen_enthalpie As Single
    Private beschikbaar_enthalpie As Single
    Private optel_enthalpie As Single
    Private dauwpunt As Single
    Private tel As Single
    Private eindtemp As Single
    Private beschikbaar As Single
    Private over As Single

    ''' <summary>
    ''' This field is Double, unlike the surrounding Single quantities, so it keeps more precision.
    ''' </summary>
    Private dauwpunt_aanvoerlucht As Double

    ''' <summary>
    ''' BitBlt copies a width-by-height block of pixels from the source device context at (nXSrc,
    ''' nYSrc) to the destination at (nXDest, nYDest). dwRop selects the raster operation used to
    ''' combine the pixels.
    ''' </summary>
    Private Declare Ansi Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long

End Class
