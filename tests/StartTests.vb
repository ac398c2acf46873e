''' <summary>
''' Checks the state right after startup: the main window titled with str_versie, a werkblad and a
''' grafiek as its only two MDI children, twenty humidity curves labelled 5 to 100 in steps of 5 at
''' 1013 mBar, and a horizontal tiling that is redone when the main window is resized.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_opent_werkblad_en_grafiek_met_vochtlijnen()
        Dim hoofd = StartProgramma()
        Try
            Assert.Equal(str_versie, hoofd.Text)
            Dim kinderen = hoofd.MdiChildren
            Assert.Equal(2, kinderen.Length)
            Assert.Contains(kinderen, Function(f) TypeOf f Is werkblad)
            Dim g As grafiek = kinderen.First(Function(f) TypeOf f Is grafiek)
            Dim labels = g.Zg1.GraphPane.CurveList.Select(Function(c) c.Label.Text).ToList()
            ' Both lists are sorted numerically, so the order of the curves does not matter.
            Assert.Equal(Enumerable.Range(1, 20).Select(Function(i) (i * 5).ToString()).OrderBy(Function(s) CInt(s)), labels.OrderBy(Function(s) CInt(s)))
            Assert.Contains("1013 mBar", g.Zg1.GraphPane.Title.Text)
            ' tiled, and tiled again when the window is resized
            hoofd.Width += 200
            Application.DoEvents()
            ' After widening by 200, both children still fill the MDI client's width and lie one
            ' above the other.
            Assert.Equal(kinderen(0).Width, kinderen(1).Width)
            Assert.Equal(hoofd.Controls.OfType(Of MdiClient)().Single().ClientSize.Width, kinderen(0).Width)
            Assert.NotEqual(kinderen(0).Top, kinderen(1).Top)
        Finally
            hoofd.Close()
        End Try
    End Sub
End Class
