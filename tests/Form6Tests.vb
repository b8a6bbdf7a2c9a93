Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>Jobs 13 to 19: Form6, boron steels.</summary>
Public Class Form6Tests
    Implements IDisposable

    ''' <summary>
    ''' The Form6 window opened through Form1's boron button. Every helper below reads its boxes, so
    ''' a test works on this one window until Dispose closes all forms.
    ''' </summary>
    Private ReadOnly screen As Form6

    ''' <summary>
    ''' The constructor opens Form6 the way a user does. Form1 must be shown first, then the
    ''' btt_aoboro click makes Forms.Form6 visible. Only after that is the default instance
    ''' captured, so screen is the window the click opened.
    ''' </summary>
    Public Sub New()
        Forms.Form1.Show()
        Click(Forms.Form1.btt_aoboro)
        screen = Forms.Form6
    End Sub

    ''' <summary>
    ''' Disposing every open form makes the next test's constructor get fresh default instances. Ui
    ''' turns off test parallelization, so two tests never share a window.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>C, Si, Mn, Ni, Cr, Mo, Cu, V, Zr, B: nominal, minimum and maximum boxes.</summary>
    Private Function Composition() As TextBox()()
        ' Row 0 holds the nominal boxes, row 1 the minimum and row 2 the maximum. Each row lists
        ' the ten elements in the same order, so one ten-text array fits any row through Type.
        Return {
            New TextBox() {screen.txt_C, screen.txt_Si, screen.txt_Mg, screen.txt_Ni, screen.txt_Cr, screen.txt_Mo, screen.txt_Cu, screen.txt_V, screen.txt_Zr, screen.Txt_Bo},
            New TextBox() {screen.Txt_Cmin, screen.Txt_SiMin, screen.Txt_MgMin, screen.Txt_NiMin, screen.Txt_CrMin, screen.Txt_MoMin, screen.Txt_CuMin, screen.Txt_VMin, screen.Txt_ZrMin, screen.Txt_BoMin},
            New TextBox() {screen.Txt_CMax, screen.Txt_SiMax, screen.Txt_MgMax, screen.Txt_NiMax, screen.Txt_CrMax, screen.Txt_MoMax, screen.Txt_CuMax, screen.Txt_VMax, screen.Txt_ZrMax, screen.Txt_BoMax}}
    End Function

    Private Function Hardness() As TextBox()
        ' These are the fifteen hardness boxes, txt_00 and then txt_1 to txt_14. Index i of
        ' Numbers(Hardness()) is compared with point i of each chart curve.
        Return {screen.txt_00, screen.txt_1, screen.txt_2, screen.txt_3, screen.txt_4, screen.txt_5, screen.txt_6, screen.txt_7, screen.txt_8, screen.txt_9, screen.txt_10, screen.txt_11, screen.txt_12, screen.txt_13, screen.txt_14}
    End Function

    Private Function SampleData() As TextBox()
        ' The order is txt_n, txt_id, txt_serie, txt_grao, txt_T, txt_fab, and the six texts typed
        ' in the report tests follow it.
        Return {screen.txt_n, screen.txt_id, screen.txt_serie, screen.txt_grao, screen.txt_T, screen.txt_fab}
    End Function

    ''' <summary>The comments' worked example: 0,40% C, 0,50% Mn and 0,25% Si, the rest at their least.</summary>
    Private Function Calculate() As List(Of String)
        ' The nominal, minimum and maximum rows are all typed before the single Calcular click.
        Type(Composition()(0), {"0,40", "0,25", "0,50", "0,01", "0,01", "0,01", "0,00", "0,00", "0,00", "0,002"})
        Type(Composition()(1), {"0,38", "0,20", "0,45", "0,01", "0,01", "0,00", "0,00", "0,00", "0,00", "0,001"})
        Type(Composition()(2), {"0,42", "0,30", "0,55", "0,05", "0,05", "0,05", "0,05", "0,02", "0,01", "0,003"})
        ' Click's timer closes each message box and records its text, so an empty list means
        ' Calcular raised no message.
        Return Click(screen.Btt_calcular)
    End Function

    Private Function Curves() As Series()
        ' The series are read again on each call, so after Grafico or Limpar the result reflects
        ' the chart's current curves, in the chart's own order.
        Return screen.Chart1.Series.ToArray()
    End Function

    <Fact>
    Public Sub CalcularFillsFactorsBoronFactorDiameterAndHardnesses()
        ' Calculate must raise no message; the factor, diameter and hardness assertions below all
        ' depend on that.
        Assert.Empty(Calculate())
        ' Factors show three decimals and the boron factor two. The zero Cu, V and Zr entries each
        ' give 1,000.
        Assert.Equal({"0,214", "1,175", "2,667", "1,004", "1,022", "1,030", "1,000", "1,000", "1,000", "2,15"},
                     Texts({screen.txt_fmC, screen.txt_fmSi, screen.txt_fmMg, screen.txt_fmNi, screen.txt_fmCr, screen.txt_fmMo, screen.txt_fmCu, screen.txt_fmV, screen.txt_fmZr, screen.Txt_fmBo}))
        ' DI with the boron factor: 17,97 mm × FB 2,146 = 38,56 mm; txt_fant keeps the DI before FB.
        Assert.Equal({"1,52", "38,56", "56,295", "42,705"}, Texts({screen.txt_pol, screen.txt_mm, screen.txt_inicial, screen.txt_mart}))
        ' txt_fant is parsed and compared to four decimal places rather than matched as text like
        ' the boxes above.
        Assert.Equal(17.9696, CDbl(screen.txt_fant.Text), 4)
        ' The first hardness equals txt_inicial (56,295), and the sampled positions fall steadily
        ' to 4,684 in the last box.
        Assert.Equal({"56,295", "52,342", "27,487", "10,229", "4,684"}, Texts({screen.txt_00, screen.txt_1, screen.txt_3, screen.txt_9, screen.txt_14}))
    End Sub

    <Fact>
    Public Sub CalcularWithABlankFieldWarnsAndComputesNothing()
        ' The rows are typed in reverse order, and only txt_Zr in the nominal row is left blank.
        Type(Composition()(1), {"0,38", "0,20", "0,45", "0,01", "0,01", "0,00", "0,00", "0,00", "0,00", "0,001"})
        Type(Composition()(2), {"0,42", "0,30", "0,55", "0,05", "0,05", "0,05", "0,05", "0,02", "0,01", "0,003"})
        Type(Composition()(0), {"0,40", "0,25", "0,50", "0,01", "0,01", "0,01", "0,00", "0,00", "", "0,002"})
        Dim messages As List(Of String) = Click(screen.Btt_calcular)
        ' Distinct collapses repeated copies of the warning, so the test needs exactly one
        ' distinct text, the blank-field warning, however often it appeared.
        Assert.StartsWith("Existe campos em branco!", Assert.Single(messages.Distinct()))
        ' When the warning appears, the test expects no hardness and no txt_pol value to be
        ' written.
        Assert.All(Hardness(), Sub(box) Assert.Equal("", box.Text))
        Assert.Equal("", screen.txt_pol.Text)
        ' A lone comma, which the key filter lets through, is no number either.
        screen.txt_Zr.Text = "0,00"
        ' The blank is filled first, so the lone comma in Txt_SiMax is the only entry left that
        ' can raise the same warning.
        screen.Txt_SiMax.Text = ","
        Assert.StartsWith("Existe campos em branco!", Assert.Single(Click(screen.Btt_calcular).Distinct()))
    End Sub

    <Fact>
    Public Sub CalcularWithAPercentageOutOfRangeAnswersAndEmptiesItsBoxes()
        ' A valid calculation runs first, so each later click tests a single changed box against a
        ' known good state.
        Calculate()
        ' A maximum manganese of 2,10 with the 0,45 minimum gives the Minima e Máxima answer and
        ' empties both range boxes, not just the changed one.
        screen.Txt_MgMax.Text = "2,10"
        Assert.Contains("Manganês(Mg) Minima e Máxima", Click(screen.Btt_calcular).First())
        Assert.Equal({"", ""}, Texts({screen.Txt_MgMin, screen.Txt_MgMax}))
        ' The manganese range is restored first, so the carbon message is the first one raised.
        screen.Txt_MgMin.Text = "0,45"
        screen.Txt_MgMax.Text = "0,55"
        ' A nominal carbon of 0,95 is above the 0,01%–0,90% span that the message states, and only
        ' the nominal box is emptied.
        screen.txt_C.Text = "0,95"
        Assert.Contains("Carbono(C) não deve ultrapassar o limite de 0,01% á 0,90%", Click(screen.Btt_calcular).First())
        Assert.Equal("", screen.txt_C.Text)
        ' Minimum carbon above 0,90%, minimum silicon above 2,00% and maximum carbon below 0,01%.
        Calculate()
        screen.Txt_Cmin.Text = "0,95"
        ' A carbon minimum above 0,90% is reported as a pair problem and empties both carbon range
        ' boxes.
        Assert.Contains("Carbono(C) Minima e Máxima", Click(screen.Btt_calcular).First())
        Assert.Equal({"", ""}, Texts({screen.Txt_Cmin, screen.Txt_CMax}))
        Calculate()
        ' Silicon's limit is 2,00%, so a 2,50 minimum gets the single-box message and only
        ' Txt_SiMin is emptied.
        screen.Txt_SiMin.Text = "2,50"
        Assert.Contains("Silicio(Si) não deve ultrapassar o limite de 0,01% á 2,00%", Click(screen.Btt_calcular).First())
        Assert.Equal("", screen.Txt_SiMin.Text)
        Calculate()
        ' 0,005 is below the 0,01% floor, and only the maximum box is cleared.
        screen.Txt_CMax.Text = "0,005"
        Assert.Contains("Carbono(C)Maxima", Click(screen.Btt_calcular).First())
        Assert.Equal("", screen.Txt_CMax.Text)
    End Sub

    <Fact>
    Public Sub BoronFactorFrom7_5To8_5AveragesItsTwoCurvesAbove077PercentCarbon()
        ' FT = 6,53 (1,50% Mn) × 1,175 × 1,004 × 1,022 × 1,030 = 8,10. At 0,80% C the 10,542 curve
        ' counts as 1, so FB = (1,119 + 1) / 2, in the nominal, Min and Max passes alike.
        For Each row As TextBox() In Composition()
            ' All three rows get the same composition, so the nominal, minimum and maximum results
            ' have to agree.
            Type(row, {"0,80", "0,25", "1,50", "0,01", "0,01", "0,01", "0,00", "0,00", "0,00", "0,002"})
        Next
        Assert.Empty(Click(screen.Btt_calcular))
        ' (1,119 + 1) / 2 = 1,0595, which is shown as 1,06.
        Assert.Equal("1,06", screen.Txt_fmBo.Text)
        ' With identical rows, every point of all three curves must lie within 0,1 of the
        ' calculated hardness. Zip pairs points with boxes by position.
        Click(screen.Btt_grafico)
        For Each curve As Series In Curves()
            Assert.All(Values(curve).Zip(Numbers(Hardness()), Function(point, calculated) point - calculated), Sub(difference) Assert.InRange(difference, -0.1, 0.1))
        Next
    End Sub

    <Fact>
    Public Sub GraficoDrawsMaximumCalculatedAndMinimumCurves()
        Calculate()
        ' After a valid Calculate, Grafico must raise no message.
        Assert.Empty(Click(screen.Btt_grafico))
        ' The curves are expected in the order maximum, calculated, minimum, coloured red, blue
        ' and green.
        Dim maximum As Series = Curves()(0), calculated As Series = Curves()(1), minimum As Series = Curves()(2)
        Assert.Equal({Color.Red, Color.Blue, Color.Green}, Curves().Select(Function(curve) curve.Color))
        ' Each curve has fifteen points, one per hardness box.
        Assert.All(Curves(), Sub(curve) Assert.Equal(15, curve.Points.Count))
        Assert.Equal(Numbers(Hardness()), Values(calculated))
        ' At the first point, the maximum curve must lie above the calculated one and the
        ' calculated one above the minimum.
        Assert.True(Values(maximum)(0) > Values(calculated)(0) AndAlso Values(calculated)(0) > Values(minimum)(0))
    End Sub

    <Fact>
    Public Sub CurvesOfADeepHardeningSteelDoNotRiseBetween25And35mm()
        Type(Composition()(0), {"0,30", "0,25", "1,20", "0,10", "0,20", "0,05", "0,10", "0,01", "0,01", "0,002"})
        Type(Composition()(1), {"0,28", "0,15", "1,10", "0,05", "0,15", "0,03", "0,05", "0,01", "0,01", "0,001"})
        Type(Composition()(2), {"0,33", "0,35", "1,35", "0,20", "0,25", "0,08", "0,20", "0,02", "0,02", "0,003"})
        Click(screen.Btt_calcular)
        Click(screen.Btt_grafico)
        ' This composition reaches a diameter of 95,33 mm before the curves are checked.
        Assert.Equal("95,33", screen.txt_mm.Text)
        ' All three chart curves, plus the calculated boxes, are checked at indices 9, 10 and 11.
        ' The joined values form the failure message, so a breach shows the whole curve.
        For Each curve As Double() In Curves().Select(Function(series) Values(series)).Concat({Numbers(Hardness())})
            Assert.True(curve(9) >= curve(10) AndAlso curve(10) >= curve(11), String.Join("; ", curve))
        Next
    End Sub

    <Fact>
    Public Sub GraficoWithoutHardnessWarnsAndLeavesNoCurve()
        ' On a fresh Form6 with empty hardness boxes, Grafico gives one warning and draws no
        ' series.
        Assert.StartsWith("Não existem indices de dureza", Assert.Single(Click(screen.Btt_grafico)))
        Assert.Empty(Curves())
    End Sub

    <Fact>
    Public Sub RelatorioWritesThePdfAtTheChosenPath()
        Calculate()
        Click(screen.Btt_grafico)
        Type(SampleData(), {"23", "Amostra B-7", "15B37", "8", "870", "laminação"})
        ' A GUID-named file in the temp folder means no earlier run's PDF can make the test pass.
        Dim path As String = NewPdfPath()
        ' Click's timer types the path into the save dialog and presses its save button, and the
        ' only message is the success box.
        Assert.Equal({"Seu Documento ja foi Salvo com Exito!"}, Click(screen.Btt_relatorio, path))
        ' PdfText runs pdftotext, so that tool must be on the path.
        Dim text As String = PdfText(path)
        For Each expected As String In {"Amostra B-7", "Aço 15B37", "870 °C", "laminação", "0,002", "0,003", "56,295 HRC", "4,684 HRC", "38,56 mm", "1,52 ''"}
            Assert.Contains(expected, text)
        Next
    End Sub

    <Fact>
    Public Sub RelatorioWithoutSampleDataWarnsAndWritesNothing()
        Calculate()
        ' With empty sample data, the single answer is the failure message. The next click, with
        ' data but no savePath, cancels the dialog and gets the save-later message.
        Assert.Equal({"Desculpe, falha na operação!"}, Click(screen.Btt_relatorio, NewPdfPath()))
        Type(SampleData(), {"23", "Amostra B-7", "15B37", "8", "870", "laminação"})
        Assert.Equal({"Ok, salve mais tarde!"}, Click(screen.Btt_relatorio))
    End Sub

    <Fact>
    Public Sub LimparEmptiesEveryBoxAndTheChart()
        Calculate()
        Click(screen.Btt_grafico)
        Type(SampleData(), {"23", "Amostra B-7", "15B37", "8", "870", "laminação"})
        Assert.Empty(Click(screen.Btt_limpar))
        ' The query reaches the TextBoxes one level down, inside each control on the form; boxes
        ' placed directly on the form are not checked by it.
        Assert.All(screen.Controls.Cast(Of Control)().SelectMany(Function(group) group.Controls.OfType(Of TextBox)()), Sub(box) Assert.Equal("", box.Text))
        Assert.Empty(Curves())
    End Sub

    <Fact>
    Public Sub VoltarShowsForm1AndClosesForm6()
        ' Form1 is hidden first, so Visible after the click proves Voltar showed it again.
        Forms.Form1.Hide()
        Click(screen.Btt_voltar)
        Assert.True(Forms.Form1.Visible)
        ' IsDisposed, rather than Visible being False, requires Voltar to close Form6, not just
        ' hide it.
        Assert.True(screen.IsDisposed)
    End Sub

    <Fact>
    Public Sub CompararWarnsBeforeAChartAndOpensForm7AfterOne()
        Calculate()
        ' Before any chart, Comparar gives one warning; after Grafico it opens Form7 with no
        ' message.
        Assert.StartsWith("É necessário ter o Gráfico", Assert.Single(Click(screen.Btt_comp)))
        Click(screen.Btt_grafico)
        Assert.Empty(Click(screen.Btt_comp))
        Assert.True(Forms.Form7.Visible)
    End Sub

    <Fact>
    Public Sub NumericBoxesIncludingBoronTakeDigitsBackspaceAndOneComma()
        For Each box As TextBox In Composition().SelectMany(Function(row) row).Concat({screen.txt_T, screen.txt_n, screen.txt_grao})
            ' Refuses calls OnKeyPress and reads Handled. A letter is refused, while a digit,
            ' backspace and a first comma pass.
            Assert.True(Refuses(box, "a"c))
            Assert.False(Refuses(box, "7"c))
            Assert.False(Refuses(box, ChrW(8)))
            Assert.False(Refuses(box, ","c))
            ' Once the text already holds a comma, a second comma is refused.
            box.Text = "0,5"
            Assert.True(Refuses(box, ","c))
        Next
    End Sub
End Class
