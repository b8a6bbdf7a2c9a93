Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>Jobs 20 to 26: Form7, the comparison for boron steels, opened from Form6.</summary>
Public Class Form7Tests
    Implements IDisposable

    ''' <summary>
    ''' Form6 stays open behind Form7. Tests read its boxes, and one test closes it to cut Form7 off
    ''' from txt_fant.
    ''' </summary>
    Private ReadOnly boron As Form6
    Private ReadOnly screen As Form7

    ''' <summary>
    ''' The constructor drives the whole path: it types the worked-example composition and sample
    ''' data into Form6, then clicks Calcular, Grafico and Comparar in that order, because Comparar
    ''' warns until a chart exists. Only then is Forms.Form7 captured.
    ''' </summary>
    Public Sub New()
        Forms.Form1.Show()
        Click(Forms.Form1.btt_aoboro)
        boron = Forms.Form6
        Type({boron.txt_C, boron.txt_Si, boron.txt_Mg, boron.txt_Ni, boron.txt_Cr, boron.txt_Mo, boron.txt_Cu, boron.txt_V, boron.txt_Zr, boron.Txt_Bo}, {"0,40", "0,25", "0,50", "0,01", "0,01", "0,01", "0,00", "0,00", "0,00", "0,002"})
        Type({boron.Txt_Cmin, boron.Txt_SiMin, boron.Txt_MgMin, boron.Txt_NiMin, boron.Txt_CrMin, boron.Txt_MoMin, boron.Txt_CuMin, boron.Txt_VMin, boron.Txt_ZrMin, boron.Txt_BoMin}, {"0,38", "0,20", "0,45", "0,01", "0,01", "0,00", "0,00", "0,00", "0,00", "0,001"})
        Type({boron.Txt_CMax, boron.Txt_SiMax, boron.Txt_MgMax, boron.Txt_NiMax, boron.Txt_CrMax, boron.Txt_MoMax, boron.Txt_CuMax, boron.Txt_VMax, boron.Txt_ZrMax, boron.Txt_BoMax}, {"0,42", "0,30", "0,55", "0,05", "0,05", "0,05", "0,05", "0,02", "0,01", "0,003"})
        Type({boron.txt_n, boron.txt_id, boron.txt_serie, boron.txt_grao, boron.txt_T, boron.txt_fab}, {"23", "Amostra B-7", "15B37", "8", "870", "laminação"})
        Click(boron.Btt_calcular)
        Click(boron.Btt_grafico)
        Click(boron.Btt_comp)
        screen = Forms.Form7
    End Sub

    ''' <summary>
    ''' Closing every form resets Form6 and Form7 together for the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Function Calculated() As TextBox()
        ' These are Form7's copies of Form6's fifteen calculated hardnesses.
        Return {screen.txt_00, screen.txt_1, screen.txt_2, screen.txt_3, screen.txt_4, screen.txt_5, screen.txt_6, screen.txt_7, screen.txt_8, screen.txt_9, screen.txt_10, screen.txt_11, screen.txt_12, screen.txt_13, screen.txt_14}
    End Function

    Private Function Measured() As TextBox()
        ' These are the fifteen boxes for hand-entered readings, in the same positions as the
        ' calculated ones.
        Return {screen.txt_esp00, screen.txt_esp1, screen.txt_esp2, screen.txt_esp3, screen.txt_esp4, screen.txt_esp5, screen.txt_esp6, screen.txt_esp7, screen.txt_esp8, screen.txt_esp9, screen.txt_esp10, screen.txt_esp11, screen.txt_esp12, screen.txt_esp13, screen.txt_esp14}
    End Function

    Private Sub TypeReadings()
        ' The readings fall from 56 to 5, and one of them (9,5) has a decimal comma that the
        ' report test looks for.
        Type(Measured(), {"56", "53", "45", "30", "22", "18", "16", "15", "13", "11", "10", "9,5", "8", "6", "5"})
    End Sub

    <Fact>
    Public Sub OpensShowingForm6sDataAndResults()
        Assert.True(screen.Visible)
        ' Form7 shows Form6's nominal C, Si, Mg and boron values together with the worked
        ' example's results.
        Assert.Equal({"0,40", "0,25", "0,50", "0,002", "1,52", "38,56", "56,295", "42,705"},
                     Texts({screen.txt_C, screen.txt_Si, screen.txt_Mg, screen.txt_Bo, screen.txt_pol, screen.txt_mm, screen.txt_inicial, screen.txt_mart}))
        ' Every calculated hardness text must match Form6's, box for box.
        Assert.Equal(Texts({boron.txt_00, boron.txt_1, boron.txt_2, boron.txt_3, boron.txt_4, boron.txt_5, boron.txt_6, boron.txt_7, boron.txt_8, boron.txt_9, boron.txt_10, boron.txt_11, boron.txt_12, boron.txt_13, boron.txt_14}), Texts(Calculated()))
        Assert.Equal({"23", "Amostra B-7", "15B37", "8", "870", "laminação"}, Texts({screen.txt_n, screen.txt_id, screen.txt_serie, screen.txt_grao, screen.txt_T, screen.txt_fab}))
    End Sub

    <Fact>
    Public Sub GerarGraficoDrawsTheoreticalAndMeasuredCurves()
        TypeReadings()
        Assert.Empty(Click(screen.Button1))
        Dim curves As Series() = screen.Chart1.Series.ToArray()
        ' The theoretical series comes first and the practical one second.
        Assert.Equal({"Curva de Temperabilidade Jominy Teórica", "Curva de Temperabilidade Jominy Prática"}, curves.Select(Function(curve) curve.Name))
        Assert.Equal(Numbers(Calculated()), Values(curves(0)))
        Assert.Equal(Numbers(Measured()), Values(curves(1)))
    End Sub

    <Fact>
    Public Sub GerarGraficoWithoutReadingsWarns()
        ' Without readings, Button1 warns once and draws nothing.
        Assert.StartsWith("Não existem indices de dureza", Assert.Single(Click(screen.Button1)))
        Assert.Empty(screen.Chart1.Series)
        ' Every reading is needed, and a lone comma is no reading.
        TypeReadings()
        ' Emptying one box is enough to bring the warning back, and so is a lone comma.
        screen.txt_esp3.Text = ""
        Assert.StartsWith("Não existem indices de dureza", Assert.Single(Click(screen.Button1)))
        screen.txt_esp3.Text = "30"
        screen.txt_esp5.Text = ","
        Assert.StartsWith("Não existem indices de dureza", Assert.Single(Click(screen.Button1)))
        Assert.Empty(screen.Chart1.Series)
    End Sub

    <Fact>
    Public Sub GerarRelatorioWritesTheComparisonPdf()
        TypeReadings()
        Click(screen.Button1)
        Dim path As String = NewPdfPath()
        ' Button2 answers the save dialog with the path and reports success.
        Assert.Equal({"Seu Documento ja foi Salvo com Exito!"}, Click(screen.Button2, path))
        Dim text As String = PdfText(path)
        For Each expected As String In {"Amostra B-7", "15B37", "0,002", "56,295 HRC", "9,5 HRC", "53 HRC", "1,52 ''"}
            Assert.Contains(expected, text)
        Next
    End Sub

    <Fact>
    Public Sub GerarRelatorioWithoutTheFirstReadingsWritesNothing()
        ' Only the first reading is set and no chart is drawn, so Button2 must leave no file at
        ' the path.
        screen.txt_esp00.Text = "56"
        Dim path As String = NewPdfPath()
        Click(screen.Button2, path)
        Assert.False(IO.File.Exists(path))
    End Sub

    <Fact>
    Public Sub LimparEmptiesTheReadingsAndTheChartAndKeepsForm6sValues()
        TypeReadings()
        Click(screen.Button1)
        ' Button5 fills txt_FBreal from Txt_dimart, which gives Limpar both boxes to clear.
        screen.Txt_dimart.Text = "10"
        Click(screen.Button5)
        Assert.Empty(Click(screen.Button3))
        Assert.All(Measured().Concat({screen.Txt_dimart, screen.txt_FBreal}), Sub(box) Assert.Equal("", box.Text))
        Assert.Empty(screen.Chart1.Series)
        ' Limpar keeps the values copied from Form6.
        Assert.Equal(Texts({boron.txt_00, boron.txt_14, boron.txt_mm}), Texts({screen.txt_00, screen.txt_14, screen.txt_mm}))
    End Sub

    <Fact>
    Public Sub VoltarShowsForm1AndClosesForm7()
        Forms.Form1.Hide()
        Click(screen.Button4)
        Assert.True(Forms.Form1.Visible)
        Assert.True(screen.IsDisposed)
    End Sub

    <Fact>
    Public Sub CalcularFatorDeBoroRealDividesTheDistanceCurveByTheDiameterBeforeBoron()
        ' The sum in the comment below is 63,63, and 63,63 / 17,9696 gives 3,541.
        screen.Txt_dimart.Text = "10"
        Assert.Empty(Click(screen.Button5))
        ' (0,35 + 82,62 − 23,1 + 4,05 − 0,29) / 17,9696 mm
        Assert.Equal((63.63 / CDbl(boron.txt_fant.Text)).ToString("N3"), screen.txt_FBreal.Text)
        Assert.Equal("3,541", screen.txt_FBreal.Text)
        ' An empty distance gives no message and leaves the box empty, and so does a lone comma.
        screen.Txt_dimart.Text = ""
        screen.txt_FBreal.Text = ""
        Assert.Empty(Click(screen.Button5))
        Assert.Equal("", screen.txt_FBreal.Text)
        screen.Txt_dimart.Text = ","
        Assert.Empty(Click(screen.Button5))
        Assert.Equal("", screen.txt_FBreal.Text)
        ' Once Form6 is closed there is no diameter before boron to divide by.
        Click(boron.Btt_voltar)
        screen.Txt_dimart.Text = "10"
        Assert.Empty(Click(screen.Button5))
        Assert.Equal("", screen.txt_FBreal.Text)
    End Sub

    <Fact>
    Public Sub MeasuredBoxesAndDistanceTakeDigitsBackspaceAndOneComma()
        ' The reading boxes and the distance box follow the same key rules as Form6's numeric
        ' boxes.
        For Each box As TextBox In Measured().Concat({screen.Txt_dimart})
            Assert.True(Refuses(box, "a"c))
            Assert.False(Refuses(box, "7"c))
            Assert.False(Refuses(box, ChrW(8)))
            Assert.False(Refuses(box, ","c))
            box.Text = "7,5"
            Assert.True(Refuses(box, ","c))
        Next
    End Sub
End Class
