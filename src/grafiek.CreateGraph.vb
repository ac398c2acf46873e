' Builds and shows a Mollier-style chart in a ZedGraph control when the form loads. The Load
' handler calls CreateGraph first, then sizes the control and pre-allocates the arrow and text
' annotation objects kept in form-level arrays. CreateGraph fixes both axis ranges and adds a blue
' second Y axis when grafiek_keuze is 3. It then calls grafiek_data to fill the list_N point
' lists, adds either twenty or ten curves depending on the line_20 checkbox, and finishes with
' AxisChange. SetSize keeps the control inset by a 10 pixel margin inside the client area.
Imports ZedGraph
Imports System.Math

Partial Public Class grafiek
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The chart is built before SetSize runs, and the annotation arrays are filled only after
    ''' CreateGraph has returned.
    ''' </summary>
    Private Sub grafiek_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CreateGraph(Zg1)
        ' Set the Size and Location of the control 
        SetSize()
        ' Turns on ZedGraph's tooltip, which shows a point's values when the mouse hovers over it.
        Zg1.IsShowPointValues = True

        Lbl_status.Text = ""
        ' Each loop runs inclusively from 0, so it creates 101 arrows here. Each array must
        ' therefore be declared with at least the upper bound used, or the assignment throws.
        For x = 0 To 100
            pijl(x) = New ZedGraph.ArrowObj
        Next
        For x = 0 To 100
            tekst(x) = New ZedGraph.TextObj
        Next
        ' Makes 201 text objects, index 0 to 200, the same count as dampdruk_tekst below.
        For x = 0 To 200
            ent_tekst(x) = New ZedGraph.TextObj
        Next
        ' Makes 11 objects, index 0 to 10, both here and for wetbulb_tekst.
        For x = 0 To 10
            sm_tekst(x) = New ZedGraph.TextObj
        Next
        For x = 0 To 10
            wetbulb_tekst(x) = New ZedGraph.TextObj
        Next
        For x = 0 To 200
            dampdruk_tekst(x) = New ZedGraph.TextObj
        Next

        ' Each Links.Add takes a start character offset and a length into the label text current
        ' at that moment, so the offsets depend on the final Text assignment.
        With Website_link
            .Text = "Bezoek mijn website of stuur mij een mail!"
            .Text = "For more temperature Ranges buy the Prof Version viset mine Website or send me a Mail"
            .Links.Add(60, 7, "www.homepage.example/~author/")
            .Links.Add(81, 4, "author@mail.example")
        End With
    End Sub

    ''' <summary>
    ''' Configures the pane of the passed control, although SetSize and the Load handler work on Zg1
    ''' directly.
    ''' </summary>
    Private Sub CreateGraph(ByVal zgc As ZedGraphControl)
        Dim myPane As GraphPane = zgc.GraphPane
        Dim yy As YAxis
        myPane.Title.Text = "Mollier Diagram  1013 mBar   Hoogte 0 m"
        myPane.XAxis.Title.Text = "x[g/kg]"
        ' With a 0 to 16 range and a step of 2, the X axis gets nine labelled major ticks: 0, 2,
        ' …, 16.
        myPane.XAxis.Scale.MajorStep = 2
        ' Suppresses the X label at the point where the Y axis crosses.
        myPane.XAxis.Scale.IsSkipCrossLabel = True
        myPane.YAxis.Title.Text = "Dry Bulb Temp."
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MinorGrid.IsVisible = True
        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.YAxis.MinorGrid.IsVisible = True
        ' Fixed Min and Max values stop ZedGraph from autoscaling these axes to the data in
        ' AxisChange.
        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = 16
        myPane.YAxis.Scale.Min = -20
        myPane.YAxis.Scale.Max = 20
        ' Y = 0 lies inside the -20 to 20 range, so this keeps the zero line from being drawn over
        ' the grid.
        myPane.YAxis.MajorGrid.IsZeroLine = False
        ' The second axis is added only for chart choice 3. Its -3 to 15.2 range is set
        ' independently of the primary -20 to 20, so the two sides do not share one scale.
        If grafiek_keuze = 3 Then
            yy = New YAxis("Wet Bulb Temp")     ' second Y axis title
            myPane.YAxisList.Add(yy)
            yy.Scale.FontSpec.FontColor = Color.Blue ' axis labels are blue
            yy.Title.FontSpec.FontColor = Color.Blue ' axis title is blue
            yy.Color = Color.Blue   ' axis line and major tick color are blue
            yy.MajorTic.IsInside = False    ' major tics are not inside the graph
            yy.MinorTic.IsInside = False     ' minor tics are not inside the graph

            ' With both IsInside and IsOpposite false, the ticks of the second axis appear only on
            ' its outer side.
            yy.MajorTic.IsOpposite = False   ' major tics are not on the outside
            yy.MinorTic.IsOpposite = False   ' minor tics are not on the outside
            'corrigeren wet bulb temp
            yy.Scale.Align = AlignP.Inside
            yy.Scale.Min = -3
            yy.Scale.Max = 15.2
            yy.MajorGrid.IsZeroLine = False
        End If

        ' Runs before any AddCurve so that the list_N collections hold their points when they are
        ' handed to the pane.
        Call grafiek_data()
        ' Checked gives 20 curves from 5 to 100 in steps of 5, each with a symbol fill matching
        ' its line colour.
        If line_20.Checked Then
            Dim curve_5 As LineItem = myPane.AddCurve("5", list_5, Color.Black, SymbolType.Circle)
            Dim curve_10 As LineItem = myPane.AddCurve("10", list_10, Color.BlueViolet, SymbolType.Circle)
            Dim curve_15 As LineItem = myPane.AddCurve("15", list_15, Color.Brown, SymbolType.Circle)
            Dim curve_20 As LineItem = myPane.AddCurve("20", list_20, Color.CadetBlue, SymbolType.Circle)
            Dim curve_25 As LineItem = myPane.AddCurve("25", list_25, Color.Chocolate, SymbolType.Circle)
            Dim curve_30 As LineItem = myPane.AddCurve("30", list_30, Color.Coral, SymbolType.Circle)
            Dim curve_35 As LineItem = myPane.AddCurve("35", list_35, Color.Cyan, SymbolType.Circle)
            Dim curve_40 As LineItem = myPane.AddCurve("40", list_40, Color.DarkBlue, SymbolType.Circle)
            Dim curve_45 As LineItem = myPane.AddCurve("45", list_45, Color.DarkCyan, SymbolType.Circle)
            Dim curve_50 As LineItem = myPane.AddCurve("50", list_50, Color.DarkGray, SymbolType.Circle)
            Dim curve_55 As LineItem = myPane.AddCurve("55", list_55, Color.DarkMagenta, SymbolType.Circle)
            Dim curve_60 As LineItem = myPane.AddCurve("60", list_60, Color.DarkOrange, SymbolType.Circle)
            Dim curve_65 As LineItem = myPane.AddCurve("65", list_65, Color.DarkViolet, SymbolType.Circle)
            Dim curve_70 As LineItem = myPane.AddCurve("70", list_70, Color.DarkRed, SymbolType.Circle)
            Dim curve_75 As LineItem = myPane.AddCurve("75", list_75, Color.ForestGreen, SymbolType.Circle)
            Dim curve_80 As LineItem = myPane.AddCurve("80", list_80, Color.Magenta, SymbolType.Circle)
            Dim curve_85 As LineItem = myPane.AddCurve("85", list_85, Color.LawnGreen, SymbolType.Circle)
            Dim curve_90 As LineItem = myPane.AddCurve("90", list_90, Color.IndianRed, SymbolType.Circle)
            Dim curve_95 As LineItem = myPane.AddCurve("95", list_95, Color.GreenYellow, SymbolType.Circle)
            Dim curve_100 As LineItem = myPane.AddCurve("100", list_100, Color.Blue, SymbolType.Circle)

            ' Symbol fills are set only in this branch, so the ten-curve branch keeps ZedGraph's
            ' default symbol fill.
            curve_5.Symbol.Fill = New Fill(Color.Black)
            curve_10.Symbol.Fill = New Fill(Color.BlueViolet)
            curve_15.Symbol.Fill = New Fill(Color.Brown)
            curve_20.Symbol.Fill = New Fill(Color.CadetBlue)
            curve_25.Symbol.Fill = New Fill(Color.Chocolate)
            curve_30.Symbol.Fill = New Fill(Color.Coral)
            curve_35.Symbol.Fill = New Fill(Color.Cyan)
            curve_40.Symbol.Fill = New Fill(Color.DarkBlue)
            curve_45.Symbol.Fill = New Fill(Color.DarkCyan)
            curve_50.Symbol.Fill = New Fill(Color.DarkGray)
            curve_55.Symbol.Fill = New Fill(Color.DarkMagenta)
            curve_60.Symbol.Fill = New Fill(Color.DarkOrange)
            curve_65.Symbol.Fill = New Fill(Color.DarkViolet)
            curve_70.Symbol.Fill = New Fill(Color.DarkRed)
            curve_75.Symbol.Fill = New Fill(Color.ForestGreen)
            curve_80.Symbol.Fill = New Fill(Color.Magenta)
            curve_85.Symbol.Fill = New Fill(Color.LawnGreen)
            curve_90.Symbol.Fill = New Fill(Color.IndianRed)
            curve_95.Symbol.Fill = New Fill(Color.GreenYellow)
            curve_100.Symbol.Fill = New Fill(Color.Blue)
            ' All curves share lijn_dikte as the size of their circle symbols.
            curve_5.Symbol.Size = lijn_dikte
            curve_10.Symbol.Size = lijn_dikte
            curve_15.Symbol.Size = lijn_dikte
            curve_20.Symbol.Size = lijn_dikte
            curve_25.Symbol.Size = lijn_dikte
            curve_30.Symbol.Size = lijn_dikte
            curve_35.Symbol.Size = lijn_dikte
            curve_40.Symbol.Size = lijn_dikte
            curve_45.Symbol.Size = lijn_dikte
            curve_50.Symbol.Size = lijn_dikte
            curve_55.Symbol.Size = lijn_dikte
            curve_60.Symbol.Size = lijn_dikte
            curve_65.Symbol.Size = lijn_dikte
            curve_70.Symbol.Size = lijn_dikte
            curve_75.Symbol.Size = lijn_dikte
            curve_80.Symbol.Size = lijn_dikte
            curve_85.Symbol.Size = lijn_dikte
            curve_90.Symbol.Size = lijn_dikte
            curve_95.Symbol.Size = lijn_dikte
            curve_100.Symbol.Size = lijn_dikte

        Else
            ' deze worden standaard geplot
            Dim curve_10 As LineItem = myPane.AddCurve("10", list_10, Color.BlueViolet, SymbolType.Circle)
            ' The default set is every other curve, 10 to 100 in steps of 10, and it reuses the
            ' same colours as the matching curves in the full set.
            Dim curve_20 As LineItem = myPane.AddCurve("20", list_20, Color.CadetBlue, SymbolType.Circle)
            Dim curve_30 As LineItem = myPane.AddCurve("30", list_30, Color.Coral, SymbolType.Circle)
            Dim curve_40 As LineItem = myPane.AddCurve("40", list_40, Color.DarkBlue, SymbolType.Circle)
            Dim curve_50 As LineItem = myPane.AddCurve("50", list_50, Color.DarkGray, SymbolType.Circle)
            Dim curve_60 As LineItem = myPane.AddCurve("60", list_60, Color.DarkOrange, SymbolType.Circle)
            Dim curve_70 As LineItem = myPane.AddCurve("70", list_70, Color.DarkRed, SymbolType.Circle)
            Dim curve_80 As LineItem = myPane.AddCurve("80", list_80, Color.Magenta, SymbolType.Circle)
            Dim curve_90 As LineItem = myPane.AddCurve("90", list_90, Color.IndianRed, SymbolType.Circle)
            Dim curve_100 As LineItem = myPane.AddCurve("100", list_100, Color.Blue, SymbolType.Circle)
            curve_10.Symbol.Size = lijn_dikte
            curve_20.Symbol.Size = lijn_dikte
            curve_30.Symbol.Size = lijn_dikte
            curve_40.Symbol.Size = lijn_dikte
            curve_50.Symbol.Size = lijn_dikte
            curve_60.Symbol.Size = lijn_dikte
            curve_70.Symbol.Size = lijn_dikte
            curve_80.Symbol.Size = lijn_dikte
            curve_90.Symbol.Size = lijn_dikte
            curve_100.Symbol.Size = lijn_dikte
        End If

        ' Both fills are two-colour gradients at 45 degrees: white to light goldenrod for the plot
        ' area, and white to pale blue for the surrounding pane.
        myPane.Chart.Fill = New Fill(Color.White, Color.LightGoldenrodYellow, 45.0F)
        myPane.Fill = New Fill(Color.White, Color.FromArgb(220, 220, 255), 45.0F)
        ' Must follow all axis and curve changes so that ZedGraph recalculates the axis layout
        ' before drawing.
        zgc.AxisChange()
    End Sub


    ''' <summary>
    ''' For an 800 by 600 client area, the control is placed at (10, 10) with a size of 780 by 580.
    ''' </summary>
    Private Sub SetSize()
        ' Location is chosen to give a 10 px margin all the way around
        Zg1.Location = New Point(10, 10)
        ' Size will be the ClientRectangle minus the margins
        Zg1.Size = New System.Drawing.Size(Me.ClientRectangle.Width - 20, Me.ClientRectangle.Height - 20)
    End Sub

End Class
