' Builds a table of psychrometric points for a DataGridView bound to the shared tabellen array,
' with row 0 holding unit labels and rows from 1 up holding computed points. A timer compares
' punt_teller and nieuw_punt_teller with oud_punt_teller, and when one moves, berekening2 turns
' the current temp_grafiek and rv_grafiek into vapour pressure, humidity, enthalpy, wet bulb, dew
' point and density for that row. Rows pair up: an odd row saves a baseline in the oud_ fields and
' the following even row shows its differences from it. Clicking a row header can clear that row
' or mark it for a new point by setting shared flags. save_file and load_file write and read the
' table as semicolon-separated text with a header line, and load_file then sets the counters so
' the timer leaves the loaded rows alone.
Imports ZedGraph
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.IO

Public Class werkblad
    Private m_CurrencyManager As CurrencyManager
    ''' <summary>
    ''' Last computed parts of the enthalpy in kJ/kg, set by berekening2 and copied into the row it
    ''' fills.
    ''' </summary>
    Public voelbaar_lucht As Double
    Public voelbaar_water As Double
    Public latent_waterdamp As Double
    ''' <summary>
    ''' Baseline from the most recent odd row, read when the following even row is computed to fill
    ''' its Delta columns.
    ''' </summary>
    Public oud_av As Double
    Public oud_ekj As Double
    Public oud_voelbaar_lucht As Double
    Public oud_voelbaar_water As Double
    Public oud_latent_waterdamp As Double

    ''' <summary>
    ''' Loop index shared by the Load fill and the write loop in save_file.
    ''' </summary>
    Private x As Integer
    Private filename As String
    Private str_rij As String
    ''' <summary>
    ''' Text lines for save_file: index 0 is the header and 1 up to punt_teller hold one line per
    ''' point.
    ''' </summary>
    Private str_rijen(101) As String

    Private Sub werkblad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DataGridView1.DataSource = tabellen
        ' Widths are set by position, so they follow the column order the grid creates from
        ' Cls_tabel; each trailing note names the column expected there.
        DataGridView1.Columns(0).Width = 30 ' "N"
        DataGridView1.Columns(1).Width = 110 ' "Commentaar"
        DataGridView1.Columns(2).Width = 85 ' "Droge_Bol"
        DataGridView1.Columns(3).Width = 85 ' "Natte_Bol"
        DataGridView1.Columns(4).Width = 80 ' "Rel_vochterheid"
        DataGridView1.Columns(5).Width = 85 ' "Abs_vochtheid"
        DataGridView1.Columns(6).Width = 70 '"Delta_A"
        DataGridView1.Columns(7).Width = 80 '"Enthalpie"
        DataGridView1.Columns(8).Width = 70 '"Delta_E"
        DataGridView1.Columns(9).Width = 90 '"Voelbaar_Lucht"
        DataGridView1.Columns(10).Width = 70 '"Delta_L"
        DataGridView1.Columns(11).Width = 100 '"Voelbaar_water"
        DataGridView1.Columns(12).Width = 75 '"Delta_W"
        DataGridView1.Columns(13).Width = 80 '"Latent Waterdamp "
        DataGridView1.Columns(14).Width = 85 '"Delta_WD"
        DataGridView1.Columns(15).Width = 85 '"Dauwpunt"
        DataGridView1.Columns(16).Width = 120 '"Dampspanning"
        DataGridView1.Columns(17).Width = 90 '"Soort_mas"
        DataGridView1.Columns(18).Width = 90 '"Soort_vol"
        DataGridView1.Columns(19).Width = 65 '"Hoogte"
        DataGridView1.Columns(20).Width = 80 '"luchtdruk"
        DataGridView1.Columns(21).Width = 55 '"Xpos"
        DataGridView1.Columns(22).Width = 55 '"Ypos"

        ' Every slot 0 to 100 gets an empty Cls_tabel, so eenheden, berekening2 and load_file can
        ' set properties on any of those rows.
        For x = 0 To 100
            tabellen(x) = New Cls_tabel
        Next
        m_CurrencyManager =
        DirectCast(Me.BindingContext(tabellen),
        CurrencyManager)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' timer loop

        ' als een punt gewijzigd is
        If oud_punt_teller <> punt_teller Then
            ' When punt_teller moves away from oud_punt_teller, the row it now names is recomputed
            ' from the current chart values; rv_grafiek is a percentage, so 50 is passed as 0.5.
            Select Case punt_teller
                Case 0
                    '                 eerst aantal punten 0. dan gaat puntteller naar 1. 
                    '                  oud 0 nieuw 1
                    eenheden()
                Case Is >= 1
                    berekening2(punt_teller, temp_grafiek, rv_grafiek / 100)
            End Select
            ' Recording the handled value stops the same row from being recomputed on every tick.
            oud_punt_teller = punt_teller
            DataGridView1.Refresh()
        End If


        ' nieuw_punt_teller is not changed here, so this block runs on every tick while it differs
        ' from punt_teller; only flag_vul_nieuw_punt lets it overwrite a row, and clearing the
        ' flag below limits that to one recalculation.
        If nieuw_punt_teller <> punt_teller Or flag_vul_nieuw_punt Then
            Select Case nieuw_punt_teller
                Case 0
                    eenheden()
                Case Is >= 1
                    If flag_vul_nieuw_punt Then
                        berekening2(nieuw_punt_teller, temp_grafiek, rv_grafiek / 100)
                    End If
            End Select

            flag_vul_nieuw_punt = False
            DataGridView1.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Replaces row 0 with a fresh Cls_tabel holding only unit labels, so the grid's first row
    ''' reads as a units line; N, Commentaar, luchtdruk, X_pos and Y_pos are not set.
    ''' </summary>
    Public Sub eenheden()
        tabellen(0) = New Cls_tabel
        tabellen(0).Droge_bol = " 'C"
        tabellen(0).Natte_bol = " 'C"
        tabellen(0).rel_vocht = " %RV"
        tabellen(0).Abs_vocht = " g/kg"
        tabellen(0).Delta_A = " g/kg"
        tabellen(0).Enthalpie = " kJ/kg"
        tabellen(0).Delta_E = " kJ/kg"
        tabellen(0).Voelbaar_Lucht = " kJ/kg"
        tabellen(0).Delta_L = " kJ/kg"
        tabellen(0).Voelbaar_Water = " kJ/kg"
        tabellen(0).Delta_W = " kJ/kg"
        tabellen(0).Latent_Waterdamp = " kJ/kg"
        tabellen(0).Delta_WD = " kJ/kg"
        tabellen(0).Dauwpunt = " 'C"
        tabellen(0).Dampspanning = " kPa"
        tabellen(0).Soort_Mas = " sm kg/m3"
        tabellen(0).Soort_Vol = " sv m3/kg"
        tabellen(0).Hoogte = " M"

    End Sub

    ''' <summary>
    ''' Takes dry bulb temp in °C and relative humidity rv as a fraction, writes the results into
    ''' tabellen(punt_teller) and leaves them in the shared av, pd, ekj, tn, dp, ro and sv. It also
    ''' reads ld, which must be in kPa like pa, and temp_grafiek and rv_grafiek for the displayed
    ''' columns.
    ''' </summary>
    Sub berekening2(ByVal punt_teller As Integer, ByVal temp As Double, ByVal rv As Double)
        Dim pa As Double
        Dim temp_2 As Double

        Dim A As Double
        Dim B As Double
        Dim C As Double
        Dim D As Double
        Dim E As Double
        Dim F As Double
        Dim z1 As Double
        Dim P1 As Double

        ' temp_2 is 273.15/T and z1 its inverse, with T the absolute temperature; at 20 °C temp_2
        ' = 0.93178 and z1 = 1.07322.
        temp_2 = (273.15) / (273.15 + temp)
        z1 = 1 / temp_2
        ' One saturation pressure curve for 0 °C and above, another below;
        ' Math.Log(x)/Math.Log(10) is log10. At 20 °C P1 comes to about 0.369, so pa = 10^0.369 ≈
        ' 2.339 kPa.
        If temp >= 0 Then
            P1 = ((10.79574 * (1 - temp_2 _
            )) - (5.028 * (Math.Log(z1) / Math.Log(10)))) _
            + (0.000150475 * (1 - (10 ^ (-8.2969 * (z1 - 1))))) _
            + 0.00042873 * ((10 ^ (4.76955 * (1 - temp_2))) - 1) - 0.2138560

        Else
            P1 = (((-9.096851 * (temp_2 - 1)) _
             - (3.56654 * (Math.Log(temp_2) / Math.Log(10)))) _
             + (0.87682 * (1 - z1))) _
             - (0.213856)
        End If

        ' pp berekenene in kpa
        pa = (10 ^ P1)

        'berekening dampspanning kPa
        If rv = 0 Then
            ' With rv passed as 0, the humidity comes from av instead: this inverts av =
            ' 0.622·pd/(ld−pd), because 18.016/28.964 ≈ 0.622, so av must hold a kg/kg ratio on
            ' entry. An av of 0 gives pd = 0 and rv = 0.
            pd = (ld / (1 + (18.016 / (av * 28.964))))
            rv = pd / pa

        Else
            ' Otherwise the vapour pressure follows from rv. For example, 20 °C, rv 0.5 and ld
            ' 101.325 give pd = 1.169 kPa and av = 0.00726 kg/kg, which stays a ratio until the
            ' rounding below.
            pd = (pa * (rv))
            ' berekening dampdruk absolute vochtigheid in g-water/kg-lucht'
            av = ((0.622 * pd) / (ld - pd))

        End If

        ' a = cppl 
        ' soortelijke warmte van vochtige lucht kJ/kg.K
        A = (1.006 + (temp / 200000) + ((temp ^ 2) / 7550000))
        ' B = cpwp 
        ' soortelijke warmte waterdamp kJ/kg.K

        B = (1.8584 + (0.00010875 * temp) + (3.0830000000000003E-07 * (temp ^ 2)))

        ' F uses the temperature-dependent specific heats A and B and only feeds the wet bulb
        ' polynomial; at the example point A ≈ 1.00615, B ≈ 1.8607 and F ≈ 38.56.
        F = (A * temp) + (2500.8 * av) + (B * av * temp)

        ' ekj is the enthalpy shown in the table, using fixed constants: 20 + 0.00726·(37.6 +
        ' 2455) ≈ 38.1 kJ/kg.
        ekj = (1 * temp) + (av * (1.88 * temp + 2455))

        'Watertemperatuur
        If rv = 1 Then
            ' The comparison is exact, so only an rv of exactly 1 skips the polynomial.
            tn = temp
        Else
            ' Polynomial in F shifted by 9.439999; at the example, F − 9.44 ≈ 29.12 gives tn ≈
            ' 13.76 °C.
            tn = 0.580815 * (F - 9.439999) - 0.0041942 * (F - 9.439999) ^ 2 + 0.000016439 * (F - 9.439999) ^ 3 - 5.2628600000000006E-09 * (F - 9.439999) ^ 4
            ' Caps the wet bulb at the dry bulb.
            If tn > temp Then
                tn = temp
            End If


        End If

        'Dauwpunt
        C = Math.Log(pa * 10 * 0.02953 * rv)

        ' dp = Dauwpunt
        dp = (((79.047 + (30.579 * C)) + (1.8893 * C ^ 2)) - 32) / 1.8


        ' Soortelijk Massa 
        ' ro = Soortelijke massa
        ro = ((1 + av) * 18.016 * ld / (8.3144 * (273.15 + temp) * (0.622013534042259300 + av)))

        ' D = cpm
        ' Soortelijk Volume 
        D = (219.6 * (1 + av) / ((temp + 273.15) * (0.622 + av)))
        ' ts = temp / speciefiek volume
        E = (353.15 / (273.15 + temp))

        '' rv herrekenen zodat weg 0,0000001 etc foutjes ivm omzetting
        rv = Math.Round(rv, 3)
        ' From here on, av is in g/kg with one decimal (0.00726 becomes 7.3), and every later use,
        ' including X_pos, the deltas and the enthalpy parts, works on that rounded value.
        av = Math.Round((av) * 1000, 1)
        ekj = Math.Round(ekj, 1)
        ' dp comes from a quadratic in C = ln(pa·10·0.02953·rv), turned from °F to °C by −32 and
        ' /1.8. Since pa·rv is pd, the example gives C ≈ −1.063 and dp ≈ 9.3 °C.
        dp = Math.Round(dp, 1)
        ' pd·10 is rounded to one decimal and divided back by 10 when stored, so Dampspanning
        ' keeps two decimals in kPa: 1.1694 becomes 11.7 and then 1.17.
        pd = Math.Round(pd * 10, 1)
        ' ro is the moist air density in kg/m3 for ld in kPa; the example gives 1.19, and sv is
        ' the reciprocal of that rounded value, 1/1.19 ≈ 0.84.
        ro = Math.Round(ro, 2)
        sv = Math.Round(1 / ro, 2)
        D = Math.Round(D, 2)

        ' 'voelbaar_lucht'
        voelbaar_lucht = (1 * temp_grafiek)

        ' ''voelbaar_water' in kJ/kg :
        voelbaar_water = Math.Round((av * (1.88 * temp)) / 1000, 1)

        ' 'latent_waterdamp' in kJ/kg (*2455) :
        latent_waterdamp = Math.Round((av * 2455) / 1000, 1)


        ' Droge_bol and rel_vocht take temp_grafiek and rv_grafiek as given, not the computed rv.
        ' The water parts use the rounded g/kg av over 1000: 7.3·37.6/1000 ≈ 0.3 and 7.3·2455/1000
        ' ≈ 17.9, which together with 20 for the air come to about ekj.
        tabellen(punt_teller).N = punt_teller
        tabellen(punt_teller).Droge_bol = temp_grafiek
        ' The wet bulb is shown only strictly between 0 and 25 °C; otherwise the cell holds an
        ' empty string.
        If ((tn > 0) And (tn < 25)) Then
            tabellen(punt_teller).Natte_bol = Math.Round(tn, 1)
        Else : tabellen(punt_teller).Natte_bol = ""
        End If
        tabellen(punt_teller).Commentaar = ""
        tabellen(punt_teller).rel_vocht = rv_grafiek
        tabellen(punt_teller).Abs_vocht = av
        tabellen(punt_teller).Enthalpie = ekj
        tabellen(punt_teller).Voelbaar_Lucht = voelbaar_lucht
        tabellen(punt_teller).Voelbaar_Water = voelbaar_water
        tabellen(punt_teller).Latent_Waterdamp = latent_waterdamp
        tabellen(punt_teller).Dauwpunt = dp
        tabellen(punt_teller).Dampspanning = pd / 10
        tabellen(punt_teller).Soort_Mas = ro
        tabellen(punt_teller).Soort_Vol = sv
        tabellen(punt_teller).Hoogte = hoogte  'hoogte
        tabellen(punt_teller).luchtdruk = luchtdruk
        ' waarden die in de grafiekwaarden aanwezig zijn compleet maken
        tabellen(punt_teller).X_pos = av
        tabellen(punt_teller).Y_pos = temp

        ' An odd row saves its values in the oud_ fields and shows ".", and an even row shows its
        ' own values minus those of the odd row computed last, so av 7.3 and then 10.0 gives
        ' Delta_A 2.7. Row 0 and rows above 50 get no Delta values here.
        Select Case punt_teller
            Case 0

            Case 1, 3, 5, 7, 9, 11, 13, 15, 17, 19, 21, 23, 25, 27, 29, 31, 33, 35, 37, 39, 41, 43, 45, 47, 49
                oud_av = av
                oud_ekj = ekj
                oud_voelbaar_lucht = voelbaar_lucht
                oud_voelbaar_water = voelbaar_water
                oud_latent_waterdamp = latent_waterdamp
                tabellen(punt_teller).Delta_A = "."
                tabellen(punt_teller).Delta_E = "."
                tabellen(punt_teller).Delta_L = "."
                tabellen(punt_teller).Delta_W = "."
                tabellen(punt_teller).Delta_WD = "."
            Case 2, 4, 6, 8, 10, 12, 14, 16, 18, 20, 22, 24, 26, 28, 30, 32, 34, 36, 38, 40, 42, 44, 46, 48, 50
                tabellen(punt_teller).Delta_A = Math.Round(av - oud_av, 2)
                tabellen(punt_teller).Delta_E = Math.Round(ekj - oud_ekj, 2)
                tabellen(punt_teller).Delta_L = Math.Round(voelbaar_lucht - oud_voelbaar_lucht, 2)
                tabellen(punt_teller).Delta_W = Math.Round(voelbaar_water - oud_voelbaar_water, 2)
                tabellen(punt_teller).Delta_WD = Math.Round(latent_waterdamp - oud_latent_waterdamp, 2)
        End Select

    End Sub

    ''' <summary>
    ''' Row 0 is the units row and cannot be chosen. The two questions are independent, so one click
    ''' can both clear the row and mark it as the new point.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        ' delete row
        ' record aanklikken

        If e.RowIndex > 0 Then
            ' delete record
            If MsgBox("Are you sure you want to delete this Row ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
            "Confirm Delete?") = MsgBoxResult.Yes Then
                ' Clearing replaces the row object itself, so every column takes whatever a new
                ' Cls_tabel holds.
                tabellen(e.RowIndex) = New Cls_tabel
                flag_verwijder_row = True
            End If
            ' nieuw punt
            If MsgBox("Are you sure you want to make new point ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm New Point ?") = MsgBoxResult.Yes Then
                ' The clicked row becomes the target row for the next point.
                nieuw_punt_teller = e.RowIndex
                flag_maak_nieuw_punt = True
            End If
        End If
    End Sub
    ' Mono's DataGridView never raises RowHeaderMouseClick; a click on a row header is passed on here.
    Private Sub DataGridView1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseClick
        Dim hit As DataGridView.HitTestInfo = DataGridView1.HitTest(e.X, e.Y)
        ' On other runtimes this check fails, so a header click there is handled once, by the real
        ' RowHeaderMouseClick event. Column index -1 is passed because only the row matters.
        If Type.GetType("Mono.Runtime") IsNot Nothing And hit.Type = DataGridViewHitTestType.RowHeader Then
            DataGridView1_RowHeaderMouseClick(sender, New DataGridViewCellMouseEventArgs(-1, hit.RowIndex, e.X, e.Y, e))
        End If
    End Sub
    Sub save_file()

        ' Rows are built before the dialog opens, inside the Try: a row deleted and not placed
        ' again has no values, and the message then ends the save. Row 0 is replaced by the header.
        Try
        ' Each point row becomes one line of 23 semicolon-separated fields, in the same order as
        ' the header below and the indices load_file reads back.
        For oregelnr As Integer = 1 To punt_teller 'Row loop

            str_rijen(oregelnr) = tabellen(oregelnr).N.ToString & ";" & _
                tabellen(oregelnr).Commentaar.ToString & ";" & _
                tabellen(oregelnr).Droge_bol.ToString & ";" & _
                tabellen(oregelnr).Natte_bol.ToString & ";" & _
                tabellen(oregelnr).rel_vocht.ToString & ";" & _
                tabellen(oregelnr).Abs_vocht.ToString & ";" & _
                tabellen(oregelnr).Delta_A.ToString & ";" & _
                tabellen(oregelnr).Enthalpie.ToString & ";" & _
                tabellen(oregelnr).Delta_E.ToString & ";" & _
                tabellen(oregelnr).Voelbaar_Lucht.ToString & ";" & _
                tabellen(oregelnr).Delta_L.ToString & ";" & _
                tabellen(oregelnr).Voelbaar_Water.ToString & ";" & _
                tabellen(oregelnr).Delta_W.ToString & ";" & _
                tabellen(oregelnr).Latent_Waterdamp.ToString & ";" & _
                tabellen(oregelnr).Delta_WD.ToString & ";" & _
                tabellen(oregelnr).Dauwpunt.ToString & ";" & _
                tabellen(oregelnr).Dampspanning.ToString & ";" & _
                tabellen(oregelnr).Soort_Mas.ToString & ";" & _
                tabellen(oregelnr).Soort_Vol.ToString & ";" & _
                tabellen(oregelnr).Hoogte.ToString & ";" & _
                tabellen(oregelnr).luchtdruk.ToString & ";" & _
                tabellen(oregelnr).X_pos.ToString & ";" & _
                tabellen(oregelnr).Y_pos.ToString
        Next

            With Me.SaveFileDialog1
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .ShowHelp = True
                .DefaultExt = "csv"
                .FileName = filename
                .Filter = "Text files (*.csv)|*.csv|" & "All files|*.*"
                .FilterIndex = 1
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' False truncates an existing file; the overwrite prompt has already asked.
                    Dim sw As New StreamWriter(.FileName, False)


                    ' The header fills index 0 only after the dialog is confirmed, so the loop
                    ' below writes the header and then the points.
                    str_rijen(0) = "N ;" _
                         + "Commentaar;Droge_Bol 'C;" _
                        + "Natte_Bol 'C;" _
                        + "Rel_Vocht %RV;" _
                        + "Abs_Vocht g/kg;" _
                        + "Delta A g/kg;" _
                        + "Enthalpie kJ/kg;" _
                        + "Delta E kJ/kg;" _
                        + "Voelbaar_Lucht kJ/kg;" _
                        + "Delta_L kJ/kg;" _
                        + "Voelbaar_Water kJ/kg;" _
                        + "Delta_W kJ/kg;" _
                        + "Latent_Waterdamp kJ/kg;" _
                        + "Delta_WD kJ/kg;" _
                        + "Dauwpunt 'C;" _
                        + "Dampspanning kPa;" _
                        + "Soort_Mas kg/m3;" _
                        + "Soort_Vol m3/kg;" _
                        + "Hoogte H;" _
                        + "luchtdruk mBar ;" _
                        + "X_pos;" _
                        + "Y_pos "

                    ' Writes punt_teller + 1 lines; with punt_teller 0 only the header goes out.
                    For x = 0 To punt_teller    'Row

                        sw.WriteLine(str_rijen(x))

                    Next
                    sw.Close()

                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub
    ''' <summary>
    ''' Reads a semicolon-separated file line by line into tabellen from index 0 up, so the header
    ''' line of a file written by save_file lands in row 0 and the points in rows 1 onward.
    ''' </summary>
    Sub load_file()


        Dim datafile As Microsoft.VisualBasic.FileIO.TextFieldParser
        Dim elementen As String() 'unknown size
        Dim teller As Integer = 0



        Try
            With Me.OpenFileDialog1
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "txt"
                .DereferenceLinks = True
                .Filter = "Text files (*.csv)|*.csv|" & "All files|*.*"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowHelp = True
                .ShowReadOnly = False
                .ReadOnlyChecked = False
                .Title = "Select a file to open"
                .ValidateNames = True

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    datafile =
                    New Microsoft.VisualBasic.FileIO.TextFieldParser(
                    .FileName)

                    ' Every line needs at least 23 fields. A shorter line makes the index throw,
                    ' which is rethrown and shown by the outer message, and the rows read before
                    ' it stay, counted in teller.
                    datafile.Delimiters = New String() {";"}
                    Try
                        While Not datafile.EndOfData
                            'lees regels in tot erd of file
                            elementen = datafile.ReadFields()
                            'Voeg regels toe aan datagridview
                            tabellen(teller).N = elementen(0)
                            tabellen(teller).Commentaar = elementen(1)
                            tabellen(teller).Droge_bol = elementen(2)
                            tabellen(teller).Natte_bol = elementen(3)
                            tabellen(teller).rel_vocht = elementen(4)
                            tabellen(teller).Abs_vocht = elementen(5)
                            tabellen(teller).Delta_A = elementen(6)
                            tabellen(teller).Enthalpie = elementen(7)
                            tabellen(teller).Delta_E = elementen(8)
                            tabellen(teller).Voelbaar_Lucht = elementen(9)
                            tabellen(teller).Delta_L = elementen(10)
                            tabellen(teller).Voelbaar_Water = elementen(11)
                            tabellen(teller).Delta_W = elementen(12)
                            tabellen(teller).Latent_Waterdamp = elementen(13)
                            tabellen(teller).Delta_WD = elementen(14)
                            tabellen(teller).Dauwpunt = elementen(15)
                            tabellen(teller).Dampspanning = elementen(16)
                            tabellen(teller).Soort_Mas = elementen(17)
                            tabellen(teller).Soort_Vol = elementen(18)
                            tabellen(teller).Hoogte = elementen(19)
                            tabellen(teller).luchtdruk = elementen(20)
                            tabellen(teller).X_pos = elementen(21)
                            tabellen(teller).Y_pos = elementen(22)
                            teller = teller + 1
                            ' punt_teller follows each line read, so it ends one above the last
                            ' row index until it is set again after the loop.
                            punt_teller = teller 'huidige aantal punten
                        End While
                    Catch Ex As Exception
                        Throw Ex
                    Finally
                        ' Closes the parser both after a normal end and after an error.
                        datafile.Close()
                    End Try
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

        ' A cancelled dialog reads no line (teller 0) and leaves the counters as the Clear before it
        ' left them.
        If teller > 0 Then
            flag_verwijder_row = True
            ' nieuw_punt_teller points at the first free row: a header plus 4 points gives teller
            ' 5, rows 1 to 4 filled and row 5 next.
            nieuw_punt_teller = teller
            flag_maak_nieuw_punt = False
            ' Both counters become the number of data rows, so Timer1_Tick does not recalculate
            ' loaded rows.
            oud_punt_teller = teller - 1
            punt_teller = teller - 1
        End If

        DataGridView1.Refresh()
        ' Row 0 still holds the file's header line, and this puts the unit labels back. It runs
        ' after the Refresh, so the labels appear at the grid's next repaint.
        eenheden()
    End Sub
End Class
