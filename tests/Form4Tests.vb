Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>Jobs 6 to 12 and 27: Form4, steels without boron, and its comparison screen Form5.</summary>
Public Class Form4Tests
    Implements IDisposable

    ''' <summary>
    ''' Form4 as it stands after the Form1 button has been clicked. xUnit builds a new instance of
    ''' this class for each test and disposes it afterwards, so each test starts from a fresh screen
    ''' after CloseAll.
    ''' </summary>
    Private ReadOnly screen As Form4

    Public Sub New()
        ' Form1 is shown before its button is clicked, and Forms.Form4 is read only after that
        ' click.
        Forms.Form1.Show()
        Click(Forms.Form1.btt_semboro)
        screen = Forms.Form4
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>C, Si, Mn, Ni, Cr, Mo, Cu, V, Zr: nominal, minimum and maximum boxes.</summary>
    Private Function Composition() As TextBox()()
        ' The three rows keep the same element order, so index i names the same element in the
        ' nominal, minimum and maximum rows; TypeComposition and the range tests rely on this
        ' alignment.
        Return {
            New TextBox() {screen.txt_C, screen.txt_Si, screen.txt_Mg, screen.txt_Ni, screen.txt_Cr, screen.txt_Mo, screen.txt_Cu, screen.txt_V, screen.txt_Zr},
            New TextBox() {screen.Txt_Cmin, screen.Txt_SiMin, screen.Txt_MgMin, screen.Txt_NiMin, screen.Txt_CrMin, screen.Txt_MoMin, screen.Txt_CuMin, screen.Txt_VMin, screen.Txt_ZrMin},
            New TextBox() {screen.Txt_CMax, screen.Txt_SiMax, screen.Txt_MgMax, screen.Txt_NiMax, screen.Txt_CrMax, screen.Txt_MoMax, screen.Txt_CuMax, screen.Txt_VMax, screen.Txt_ZrMax}}
    End Function

    Private Function Hardness() As TextBox()
        ' Fifteen boxes, txt_00 and then 1 to 14. The chart test expects 15 points on each curve,
        ' in this order.
        Return {screen.txt_00, screen.txt_1, screen.txt_2, screen.txt_3, screen.txt_4, screen.txt_5, screen.txt_6, screen.txt_7, screen.txt_8, screen.txt_9, screen.txt_10, screen.txt_11, screen.txt_12, screen.txt_13, screen.txt_14}
    End Function

    Private Function SampleData() As TextBox()
        ' Order used by every Type call on it: number, identification, series, grain, temperature,
        ' fabrication. For example, "4140" lands in txt_serie and shows in the PDF as "Aço 4140".
        Return {screen.txt_n, screen.txt_id, screen.txt_serie, screen.txt_grao, screen.txt_T, screen.txt_fab}
    End Function

    Private Sub TypeComposition()
        ' Decimal commas as typed by a user. For every element the minimum is at most the nominal
        ' and the nominal at most the maximum (C: 0,38 ≤ 0,40 ≤ 0,42), so no range warning comes
        ' up.
        Type(Composition()(0), {"0,40", "0,25", "0,80", "0,10", "1,00", "0,20", "0,10", "0,05", "0,00"})
        Type(Composition()(1), {"0,38", "0,20", "0,75", "0,05", "0,95", "0,18", "0,05", "0,00", "0,00"})
        Type(Composition()(2), {"0,42", "0,30", "0,85", "0,15", "1,05", "0,22", "0,15", "0,06", "0,01"})
    End Sub

    Private Function Calculate() As List(Of String)
        TypeComposition()
        ' Returns the list Click gives back; an empty list is what the tests take as a calculation
        ' without any warning.
        Return Click(screen.Btt_calcular)
    End Function

    Private Function Curves() As Series()
        Return screen.Chart1.Series.ToArray()
    End Function

    <Fact>
    Public Sub CalcularFillsFactorsDiameterAndHardnesses()
        Assert.Empty(Calculate())
        Assert.Equal({"0,214", "1,175", "3,667", "1,036", "3,160", "1,600", "1,037", "1,087", "1,000"},
                     Texts({screen.txt_fmC, screen.txt_fmSi, screen.txt_fmMg, screen.txt_fmNi, screen.txt_fmCr, screen.txt_fmMo, screen.txt_fmCu, screen.txt_fmV, screen.txt_fmZr}))
        ' Millimetres and inches agree: 138,05 / 25,4 ≈ 5,435, shown as 5,44. The same two texts
        ' reappear in the report test.
        Assert.Equal({"5,44", "138,05", "56,295", "42,705"}, Texts({screen.txt_pol, screen.txt_mm, screen.txt_inicial, screen.txt_mart}))
        ' Above 52,5 mm the first positions keep the initial hardness; the later ones divide it.
        Assert.Equal({"56,295", "56,295", "55,633", "46,974", "39,802"}, Texts({screen.txt_00, screen.txt_4, screen.txt_5, screen.txt_9, screen.txt_14}))
        ' A steel without molybdenum takes the factor 1.
        Type({screen.txt_Mo, screen.Txt_MoMin}, {"0,00", "0,00"})
        ' Computed again without clearing first. Txt_MoMax still holds 0,22, so Mo's range 0,00 to
        ' 0,22 stays valid.
        Assert.Empty(Click(screen.Btt_calcular))
        Assert.Equal("1,000", screen.txt_fmMo.Text)
    End Sub

    <Fact>
    Public Sub CalcularJustAbove105MillimetresDividesTheHalfInchPointBy1()
        TypeComposition()
        ' Lowering chromium to 0,60–0,70 brings the diameter down to 105,02, which is just above
        ' 105.
        Type({screen.txt_Cr, screen.Txt_CrMin, screen.Txt_CrMax}, {"0,65", "0,60", "0,70"})
        Assert.Empty(Click(screen.Btt_calcular))
        Assert.Equal("105,02", screen.txt_mm.Text)
        ' At that diameter position 2 still shows the same hardness as txt_00.
        Assert.Equal(screen.txt_00.Text, screen.txt_2.Text)
    End Sub

    <Fact>
    Public Sub CalcularWithABlankFieldWarnsAndComputesNothing()
        ' Only the last nominal box, Zr, is left blank.
        Type(Composition()(0), {"0,40", "0,25", "0,80", "0,10", "1,00", "0,20", "0,10", "0,05", ""})
        Dim messages As List(Of String) = Click(screen.Btt_calcular)
        ' The warning may come more than once, so only the distinct texts are required to be a
        ' single one.
        Assert.StartsWith("Existe campos em branco!", Assert.Single(messages.Distinct()))
        Assert.All(Hardness(), Sub(box) Assert.Equal("", box.Text))
        Assert.Equal("", screen.txt_pol.Text)
        ' A lone comma, which the key filter lets through, is no number either.
        TypeComposition()
        ' Set through Text, so this does not depend on the key filter.
        screen.Txt_SiMin.Text = ","
        Assert.StartsWith("Existe campos em branco!", Assert.Single(Click(screen.Btt_calcular).Distinct()))
    End Sub

    <Fact>
    Public Sub CalcularWithAPercentageOutOfRangeAnswersAndEmptiesItsBoxes()
        Calculate()
        ' 2,50 is out of range. The answer names both limits of silicon and empties the minimum
        ' box as well as the maximum.
        screen.Txt_SiMax.Text = "2,50"
        Dim messages As List(Of String) = Click(screen.Btt_calcular)
        Assert.Contains("Silicio(Si) Minima e Máxima", messages.First())
        Assert.Equal({"", ""}, Texts({screen.Txt_SiMin, screen.Txt_SiMax}))
        ' Silicon is made valid again so that the first message to come back is the carbon one;
        ' only First() is checked.
        screen.Txt_SiMin.Text = "0,20"
        screen.Txt_SiMax.Text = "0,35"
        ' 0,95 lies above the 0,90% limit named in the message.
        screen.txt_C.Text = "0,95"
        Assert.Contains("Carbono(C) não deve ultrapassar o limite de 0,01% á 0,90%", Click(screen.Btt_calcular).First())
        Assert.Equal("", screen.txt_C.Text)
        ' A minimum above 0,90% or a maximum below 0,01% is answered and emptied in its own pass.
        screen.txt_C.Text = "0,40"
        screen.Txt_Cmin.Text = "0,95"
        Assert.Contains("Carbono(C) não deve ultrapassar o limite de 0,01% á 0,90%", Click(screen.Btt_calcular).First())
        Assert.Equal("", screen.Txt_Cmin.Text)
        screen.Txt_Cmin.Text = "0,38"
        ' 0,005 lies below the 0,01% lower limit.
        screen.Txt_CMax.Text = "0,005"
        Assert.Contains("Carbono(C) Maxima", Click(screen.Btt_calcular).First())
        Assert.Equal("", screen.Txt_CMax.Text)
    End Sub

    <Fact>
    Public Sub GraficoDrawsMaximumCalculatedAndMinimumCurves()
        Calculate()
        Assert.Empty(Click(screen.Btt_grafico))
        Dim maximum As Series = Curves()(0), calculated As Series = Curves()(1), minimum As Series = Curves()(2)
        ' Series order is maximum, calculated, minimum, with the colours red, blue and green in
        ' that order.
        Assert.Equal({Color.Red, Color.Blue, Color.Green}, Curves().Select(Function(curve) curve.Color))
        Assert.All(Curves(), Sub(curve) Assert.Equal(15, curve.Points.Count))
        Assert.Equal(Numbers(Hardness()), Values(calculated))
        ' The initial hardness grows with carbon: 0,45% above 0,40% above 0,35%.
        Assert.True(Values(maximum)(0) > Values(calculated)(0) AndAlso Values(calculated)(0) > Values(minimum)(0))
    End Sub

    <Fact>
    Public Sub GraficoWithoutHardnessWarnsAndLeavesNoCurve()
        ' The form is fresh and nothing has been calculated, so the hardness boxes are still
        ' empty.
        Assert.StartsWith("Não existem indices de dureza", Assert.Single(Click(screen.Btt_grafico)))
        Assert.Empty(Curves())
    End Sub

    <Fact>
    Public Sub RelatorioWritesThePdfAtTheChosenPath()
        Calculate()
        Click(screen.Btt_grafico)
        Type(SampleData(), {"17", "Amostra A-12", "4140", "7", "850", "forjamento"})
        Dim path As String = NewPdfPath()
        ' The second argument is the path the PDF is saved under; success gives exactly one
        ' message.
        Assert.Equal({"Seu Documento ja foi Salvo com Exito!"}, Click(screen.Btt_relatorio, path))
        Dim text As String = PdfText(path)
        ' Each value comes from a box typed above: 0,40 and 0,42 are carbon's nominal and maximum,
        ' and 56,295 and 39,802 are the first and last hardness.
        For Each expected As String In {"Amostra A-12", "Aço 4140", "850 °C", "forjamento", "0,40", "0,42", "56,295 HRC", "39,802 HRC", "138,05 mm", "5,44 ''"}
            Assert.Contains(expected, text)
        Next
    End Sub

    <Fact>
    Public Sub RelatorioWithoutSampleDataWarnsAndWritesNothing()
        Calculate()
        ' With no sample data the report fails even though a path is given.
        Assert.Equal({"Desculpe, falha na operação!"}, Click(screen.Btt_relatorio, NewPdfPath()))
        Type(SampleData(), {"17", "Amostra A-12", "4140", "7", "850", "forjamento"})
        ' With sample data but no path, the same button answers with the save-later message
        ' instead.
        Assert.Equal({"Ok, salve mais tarde!"}, Click(screen.Btt_relatorio))
    End Sub

    <Fact>
    Public Sub LimparEmptiesEveryBoxAndTheChart()
        Calculate()
        Click(screen.Btt_grafico)
        Type(SampleData(), {"17", "Amostra A-12", "4140", "7", "850", "forjamento"})
        Assert.Empty(Click(screen.Btt_limpar))
        ' Only TextBoxes one level down, inside the form's direct child controls, are checked;
        ' boxes placed straight on the form or nested deeper are not.
        Assert.All(screen.Controls.Cast(Of Control)().SelectMany(Function(group) group.Controls.OfType(Of TextBox)()), Sub(box) Assert.Equal("", box.Text))
        Assert.Empty(Curves())
    End Sub

    <Fact>
    Public Sub VoltarShowsForm1AndClosesForm4()
        ' Form1 is hidden first so that Visible being True proves Voltar showed it.
        Forms.Form1.Hide()
        Click(screen.Btt_voltar)
        Assert.True(Forms.Form1.Visible)
        Assert.True(screen.IsDisposed)
    End Sub

    <Fact>
    Public Sub CompararWarnsBeforeAChartAndOpensForm5AfterOne()
        Calculate()
        ' Comparing before a chart exists only warns, and Form5 opens only after the chart has
        ' been drawn.
        Assert.StartsWith("É necessário ter o Gráfico", Assert.Single(Click(screen.Btt_comp)))
        Click(screen.Btt_grafico)
        Assert.Empty(Click(screen.Btt_comp))
        Assert.True(Forms.Form5.Visible)
    End Sub

    <Fact>
    Public Sub NumericBoxesTakeDigitsBackspaceAndOneComma()
        ' All 27 composition boxes plus temperature, number and grain; txt_id, txt_serie and
        ' txt_fab are not held to the filter.
        For Each box As TextBox In Composition().SelectMany(Function(row) row).Concat({screen.txt_T, screen.txt_n, screen.txt_grao})
            Assert.True(Refuses(box, "a"c))
            Assert.True(Refuses(box, "."c))
            Assert.False(Refuses(box, "7"c))
            Assert.False(Refuses(box, ChrW(8)))
            Assert.False(Refuses(box, ","c))
            box.Text = "0,5"
            ' Once the text already holds a comma, a second one is refused.
            Assert.True(Refuses(box, ","c))
        Next
    End Sub

    <Fact>
    Public Sub Form5ShowsForm4sHardnessesAndDrawsBothCurves()
        Calculate()
        Click(screen.Btt_grafico)
        Click(screen.Btt_comp)
        Dim comparison As Form5 = Forms.Form5
        Dim calculated As TextBox() = {comparison.txt_00, comparison.txt_1, comparison.txt_2, comparison.txt_3, comparison.txt_4, comparison.txt_5, comparison.txt_6, comparison.txt_7, comparison.txt_8, comparison.txt_9, comparison.txt_10, comparison.txt_11, comparison.txt_12, comparison.txt_13, comparison.txt_14}
        Dim measured As TextBox() = {comparison.txt_esp00, comparison.txt_esp1, comparison.txt_esp2, comparison.txt_esp3, comparison.txt_esp4, comparison.txt_esp5, comparison.txt_esp6, comparison.txt_esp7, comparison.txt_esp8, comparison.txt_esp9, comparison.txt_esp10, comparison.txt_esp11, comparison.txt_esp12, comparison.txt_esp13, comparison.txt_esp14}
        Assert.Equal(Texts(Hardness()), Texts(calculated))
        ' Form5's calculated boxes repeat Form4's hardnesses and cannot be edited there.
        Assert.All(calculated, Sub(box) Assert.True(box.ReadOnly))

        ' With every measured box empty, Button1 warns and draws nothing.
        Assert.StartsWith("Não existem indices de dureza", Assert.Single(Click(comparison.Button1)))
        Assert.Empty(comparison.Chart1.Series)

        Type(measured, {"57", "56,5", "55", "54", "52", "50", "48,5", "47", "44", "42", "40", "38,5", "37", "36", "35"})
        ' One box holding only a comma is enough to refuse the whole comparison.
        comparison.txt_esp5.Text = ","
        Assert.StartsWith("Não existem indices de dureza", Assert.Single(Click(comparison.Button1)))
        comparison.txt_esp5.Text = "50"
        Assert.Empty(Click(comparison.Button1))
        Dim curves As Series() = comparison.Chart1.Series.ToArray()
        Assert.Equal({"Curva de Temperabilidade Jominy Teórica", "Curva de Temperabilidade Jominy Prática"}, curves.Select(Function(curve) curve.Name))
        ' Curve 0 follows the calculated boxes and curve 1 the measured ones.
        Assert.Equal(Numbers(calculated), Values(curves(0)))
        Assert.Equal(Numbers(measured), Values(curves(1)))

        Click(comparison.Button3)
        ' Button3 empties the measured boxes and the chart. Button4 then closes Form5 and shows
        ' Form1 again.
        Assert.All(measured, Sub(box) Assert.Equal("", box.Text))
        Assert.Empty(comparison.Chart1.Series)
        Click(comparison.Button4)
        Assert.True(comparison.IsDisposed)
        Assert.True(Forms.Form1.Visible)
    End Sub
End Class
