''' <summary>
''' Shared values of the program: the texts of the windows, the state of the worksheet and the
''' values of the last calculation, read and written by grafiek, werkblad, MDIParent1 and Form4.
''' </summary>
Module Module1

    ' teksten
    Public str_versie As String = "Mollier v3.43 "
    Public str_hoogte As String = "   Hoogte "
    Public str_luchtdruk As String = "Luchtdruk "
    Public str_buitenunit As String = "Buitenlucht"
    Public str_afvoerunit As String = "Afvoerlucht"
    Public str_t1 As String = "Condensor :"
    ' taal van de keuzelijsten van Form4: 0 Nederlands, 1 Engels, 2 Duits
    Public taal As Integer = 0

    ' luchtbehandeling (Form4)
    Public obj_buiten As New cls_unit
    ' rijen 1 tot 5 van org zijn de eerste klepgroep, 6 tot 11 de laatste
    Public max_klep As Integer = 6

    ' werkblad
    Public tabellen(100) As Cls_tabel
    Public punt_teller As Integer
    ' -1, zodat de eerste tik van werkblad de eenheden in rij 0 zet
    Public oud_punt_teller As Integer = -1
    Public nieuw_punt_teller As Integer
    Public temp_grafiek As Double
    Public rv_grafiek As Double
    Public flag_loadfile As Boolean
    Public flag_maak_nieuw_punt As Boolean
    Public flag_vul_nieuw_punt As Boolean
    Public flag_verwijder_row As Boolean
    Public flag_load_vul_nieuw_punt As Boolean

    ' berekening, op zeeniveau: luchtdruk in mBar, ld in kPa
    Public temp As Double
    Public rv As Double
    Public av As Double
    Public my_av As Double
    Public nbt As Double
    Public pd As Double
    Public dp As Double
    Public tn As Double
    Public ekj As Double
    Public ro As Double
    Public sv As Double
    Public hoogte As Double = 0
    Public luchtdruk As Double = 1013
    Public ld As Double = luchtdruk / 10

End Module
