' Plots Jominy hardness curves on Chart1, clears the form's inputs and returns to Form1. The plot
' button first checks that three hardness boxes hold text. It then builds three 15-point spline
' series: a maximum curve from the pjNMax values, a measured curve from boxes txt_00 to txt_14,
' and a minimum curve from the pjNMin values, and adds them to Chart1. The pj values and the g and
' gg fields belong to the wider class, so the curves use whatever values those fields hold when
' the button is pressed. The clear button empties every input box and the chart, and the back
' button returns control to Form1.
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form4
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on the plot button and rebuilds Chart1 from scratch on each click, so pressing it twice
    ''' replaces the curves rather than stacking them.
    ''' </summary>
    Private Sub Btt_grafico_Click(sender As Object, e As EventArgs) Handles Btt_grafico.Click


        ' Only txt_00, txt_1 and txt_2 are tested; VB's And evaluates all three comparisons. If
        ' any of them is empty, nothing is plotted and the Else branch runs.
        If txt_00.Text <> "" And txt_1.Text <> "" And txt_2.Text <> "" Then



            ' ########################## Valores da curva de temperabilidade máxima #############################

            g0Max = pj0Max
            ' Dividing by 1 leaves the number as it was (for example, 52 stays 52). The series
            ' below reads the gg fields, not the g fields, so both must stay in step.
            gg0Max = g0Max / 1
            g1Max = pj1Max
            gg1Max = g1Max / 1
            g2Max = pj2Max
            gg2Max = g2Max / 1
            g3Max = pj3Max
            gg3Max = g3Max / 1
            g4Max = pj4Max
            gg4Max = g4Max / 1
            g5Max = pj5Max
            gg5Max = g5Max / 1
            g6Max = pj6Max
            gg6Max = g6Max / 1
            g7Max = pj7Max
            gg7Max = g7Max / 1
            g8Max = pj8Max
            gg8Max = g8Max / 1
            g9Max = pj9Max
            gg9Max = g9Max / 1
            g10Max = pj10Max
            gg10Max = g10Max / 1
            g11Max = pj11Max
            gg11Max = g11Max / 1
            g12Max = pj12Max
            gg12Max = g12Max / 1
            g13Max = pj13Max
            gg13Max = g13Max / 1
            g14Max = pj14Max
            gg14Max = g14Max / 1

            ' ########################## Representação gráfica da curva de temperabilidade máxima #############################

            Dim grafica4GMax As New DataVisualization.Charting.Series("Curva de Temperabilidade Jominy Máxima") With {
                .ChartType = DataVisualization.Charting.SeriesChartType.Spline,
                .Color = Color.Red,
                .BorderWidth = 2
                }
            ' AddY with a single value gives each point the next position along the X axis. The
            ' order gg0 to gg14 therefore sets where each reading sits on the curve, 15 points in
            ' all.
            grafica4GMax.Points.AddY(Convert.ToDouble(gg0Max))
            grafica4GMax.Points.AddY(Convert.ToDouble(gg1Max))
            grafica4GMax.Points.AddY(Convert.ToDouble(gg2Max))
            grafica4GMax.Points.AddY(Convert.ToDouble(gg3Max))
            grafica4GMax.Points.AddY(Convert.ToDouble(gg4Max))
            grafica4GMax.Points.AddY(Convert.ToDouble(gg5Max))
            grafica4GMax.Points.AddY(Convert.ToDouble(gg6Max))
            grafica4GMax.Points.AddY(Convert.ToDouble(gg7Max))
            grafica4GMax.Points.AddY(Convert.ToDouble(gg8Max))
            grafica4GMax.Points.AddY(Convert.ToDouble(gg9Max))
            grafica4GMax.Points.AddY(Convert.ToDouble(gg10Max))
            grafica4GMax.Points.AddY(Convert.ToDouble(gg11Max))
            grafica4GMax.Points.AddY(Convert.ToDouble(gg12Max))
            grafica4GMax.Points.AddY(Convert.ToDouble(gg13Max))
            grafica4GMax.Points.AddY(Convert.ToDouble(gg14Max))


            ' ########################## Valores da curva de temperabilidade Real #############################

            g0 = txt_00.Text
            ' The box text is assigned straight to the field, so any conversion follows the
            ' field's declared type. Boxes txt_3 to txt_14 are not covered by the emptiness test
            ' above, so they reach this point as they stand.
            gg0 = g0 / 1
            g1 = txt_1.Text
            gg1 = g1 / 1
            g2 = txt_2.Text
            gg2 = g2 / 1
            g3 = txt_3.Text
            gg3 = g3 / 1
            g4 = txt_4.Text
            gg4 = g4 / 1
            g5 = txt_5.Text
            gg5 = g5 / 1
            g6 = txt_6.Text
            gg6 = g6 / 1
            g7 = txt_7.Text
            gg7 = g7 / 1
            g8 = txt_8.Text
            gg8 = g8 / 1
            g9 = txt_9.Text
            gg9 = g9 / 1
            g10 = txt_10.Text
            gg10 = g10 / 1
            g11 = txt_11.Text
            gg11 = g11 / 1
            g12 = txt_12.Text
            gg12 = g12 / 1
            g13 = txt_13.Text
            gg13 = g13 / 1
            g14 = txt_14.Text
            gg14 = g14 / 1

            ' Clearing here does not lose the maximum series built above, because that series is
            ' not attached to Chart1 until the end of this branch. Without this call, earlier
            ' series would remain on the chart.
            Chart1.Series.Clear()

            ' ########################## Representação gráfica da curva de temperabilidade Real #############################

            Dim grafica4 As New DataVisualization.Charting.Series("Curva de Temperabilidade Jominy Real") With {
                .ChartType = DataVisualization.Charting.SeriesChartType.Spline,
                .Color = Color.Blue,
                .BorderWidth = 2
                }
            ' The measured curve uses the same 15 positions as the maximum curve, so each of its
            ' points lines up with the matching point on the other curves.
            grafica4.Points.AddY(Convert.ToDouble(gg0))
            grafica4.Points.AddY(Convert.ToDouble(gg1))
            grafica4.Points.AddY(Convert.ToDouble(gg2))
            grafica4.Points.AddY(Convert.ToDouble(gg3))
            grafica4.Points.AddY(Convert.ToDouble(gg4))
            grafica4.Points.AddY(Convert.ToDouble(gg5))
            grafica4.Points.AddY(Convert.ToDouble(gg6))
            grafica4.Points.AddY(Convert.ToDouble(gg7))
            grafica4.Points.AddY(Convert.ToDouble(gg8))
            grafica4.Points.AddY(Convert.ToDouble(gg9))
            grafica4.Points.AddY(Convert.ToDouble(gg10))
            grafica4.Points.AddY(Convert.ToDouble(gg11))
            grafica4.Points.AddY(Convert.ToDouble(gg12))
            grafica4.Points.AddY(Convert.ToDouble(gg13))
            grafica4.Points.AddY(Convert.ToDouble(gg14))



            ' ########################## Valores da curva de temperabilidade mínima #############################

            g0Min = pj0Min
            ' Minimum values follow the same copy-then-divide-by-1 pattern as the maximum values,
            ' again read from the pj fields as they currently stand.
            gg0Min = g0Min / 1
            g1Min = pj1Min
            gg1Min = g1Min / 1
            g2Min = pj2Min
            gg2Min = g2Min / 1
            g3Min = pj3Min
            gg3Min = g3Min / 1
            g4Min = pj4Min
            gg4Min = g4Min / 1
            g5Min = pj5Min
            gg5Min = g5Min / 1
            g6Min = pj6Min
            gg6Min = g6Min / 1
            g7Min = pj7Min
            gg7Min = g7Min / 1
            g8Min = pj8Min
            gg8Min = g8Min / 1
            g9Min = pj9Min
            gg9Min = g9Min / 1
            g10Min = pj10Min
            gg10Min = g10Min / 1
            g11Min = pj11Min
            gg11Min = g11Min / 1
            g12Min = pj12Min
            gg12Min = g12Min / 1
            g13Min = pj13Min
            gg13Min = g13Min / 1
            g14Min = pj14Min
            gg14Min = g14Min / 1

            ' ########################## Representação gráfica da curva de temperabilidade Mínima #############################

            Dim grafica4GMin As New DataVisualization.Charting.Series("Curva de Temperabilidade Jominy Mínima") With {
                .ChartType = DataVisualization.Charting.SeriesChartType.Spline,
                .Color = Color.Green,
                .BorderWidth = 2
                }
            ' The green minimum curve completes the set of three. Each series has its own name,
            ' and those names become the legend entries.
            grafica4GMin.Points.AddY(Convert.ToDouble(gg0Min))
            grafica4GMin.Points.AddY(Convert.ToDouble(gg1Min))
            grafica4GMin.Points.AddY(Convert.ToDouble(gg2Min))
            grafica4GMin.Points.AddY(Convert.ToDouble(gg3Min))
            grafica4GMin.Points.AddY(Convert.ToDouble(gg4Min))
            grafica4GMin.Points.AddY(Convert.ToDouble(gg5Min))
            grafica4GMin.Points.AddY(Convert.ToDouble(gg6Min))
            grafica4GMin.Points.AddY(Convert.ToDouble(gg7Min))
            grafica4GMin.Points.AddY(Convert.ToDouble(gg8Min))
            grafica4GMin.Points.AddY(Convert.ToDouble(gg9Min))
            grafica4GMin.Points.AddY(Convert.ToDouble(gg10Min))
            grafica4GMin.Points.AddY(Convert.ToDouble(gg11Min))
            grafica4GMin.Points.AddY(Convert.ToDouble(gg12Min))
            grafica4GMin.Points.AddY(Convert.ToDouble(gg13Min))
            grafica4GMin.Points.AddY(Convert.ToDouble(gg14Min))

            ' The series are attached only here, in the order maximum, measured, minimum. That is
            ' also their order in Chart1.Series.
            Chart1.Series.Add(grafica4GMax)
            Chart1.Series.Add(grafica4)
            Chart1.Series.Add(grafica4GMin)

        Else
            ' Missing readings show a message and move the cursor to txt_C. The three result boxes
            ' below are then blanked, so no figures remain on screen without a plot.
            MsgBox("Não existem indices de dureza para representar. Favor preencher os dados corretamente!")
            txt_C.Focus()
            txt_pol.Text = ""
            txt_mm.Text = ""
            txt_inicial.Text = ""

            ' The chart is emptied so that curves from an earlier successful plot do not stay
            ' visible alongside the incomplete data.
            Chart1.Series.Clear()
            Dim gra3 As New DataVisualization.Charting.Series("Indice de Teórico Dureza Jominy") With {
                .ChartType = DataVisualization.Charting.SeriesChartType.Spline,
                .Color = Color.Red,
                .BorderWidth = 1
            }
            ' These points take the raw box text, not converted numbers.
            gra3.Points.AddY(txt_00.Text)
            gra3.Points.AddY(txt_1.Text)
            gra3.Points.AddY(txt_2.Text)
            gra3.Points.AddY(txt_3.Text)
            gra3.Points.AddY(txt_4.Text)
            gra3.Points.AddY(txt_5.Text)
            gra3.Points.AddY(txt_6.Text)
            gra3.Points.AddY(txt_7.Text)
            gra3.Points.AddY(txt_8.Text)
            gra3.Points.AddY(txt_9.Text)
            gra3.Points.AddY(txt_10.Text)
            gra3.Points.AddY(txt_11.Text)
            gra3.Points.AddY(txt_12.Text)
            gra3.Points.AddY(txt_13.Text)
            gra3.Points.AddY(txt_14.Text)
        End If
    End Sub

    ''' <summary>
    ''' Runs on the clear button. It blanks every input and result box on the form, then empties the
    ''' chart.
    ''' </summary>
    Private Sub Btt_limpar_Click(sender As Object, e As EventArgs) Handles Btt_limpar.Click
        txt_C.Text = ""
        txt_Si.Text = ""
        txt_Mg.Text = ""
        txt_Ni.Text = ""
        txt_Cr.Text = ""
        txt_Mo.Text = ""
        txt_Cu.Text = ""
        txt_V.Text = ""
        txt_Zr.Text = ""
        Txt_Cmin.Text = ""
        Txt_SiMin.Text = ""
        Txt_MgMin.Text = ""
        Txt_NiMin.Text = ""
        Txt_CrMin.Text = ""
        Txt_MoMin.Text = ""
        Txt_CuMin.Text = ""
        Txt_VMin.Text = ""
        Txt_ZrMin.Text = ""
        Txt_CMax.Text = ""
        Txt_SiMax.Text = ""
        Txt_MgMax.Text = ""
        Txt_NiMax.Text = ""
        Txt_CrMax.Text = ""
        Txt_MoMax.Text = ""
        Txt_CuMax.Text = ""
        Txt_VMax.Text = ""
        Txt_ZrMax.Text = ""
        txt_fmC.Text = ""
        txt_fmSi.Text = ""
        txt_fmMg.Text = ""
        txt_fmNi.Text = ""
        txt_fmCr.Text = ""
        txt_fmMo.Text = ""
        txt_fmCu.Text = ""
        txt_fmV.Text = ""
        txt_fmZr.Text = ""
        txt_pol.Text = ""
        txt_mm.Text = ""
        txt_inicial.Text = ""
        txt_mart.Text = ""
        txt_00.Text = ""
        txt_1.Text = ""
        txt_2.Text = ""
        txt_3.Text = ""
        txt_4.Text = ""
        txt_5.Text = ""
        txt_6.Text = ""
        txt_7.Text = ""
        txt_8.Text = ""
        txt_9.Text = ""
        txt_10.Text = ""
        txt_11.Text = ""
        txt_12.Text = ""
        txt_13.Text = ""
        txt_14.Text = ""

        ' The same reset also covers the identification and descriptive fields, not only the
        ' composition and hardness boxes.
        txt_n.Text = ""
        txt_id.Text = ""
        txt_serie.Text = ""
        txt_fab.Text = ""
        txt_T.Text = ""
        txt_grao.Text = ""



        ' Removes every series, so the chart shows no curves after a reset.
        Chart1.Series.Clear()

        Dim gra5 As New DataVisualization.Charting.Series("Indice de Dureza Jominy") With {
            .ChartType = DataVisualization.Charting.SeriesChartType.Spline,
            .BorderWidth = 3,
            .ShadowOffset = 1
            }
        ' Every box has just been emptied, so each value passed to AddY here is an empty string.
        gra5.Points.AddY(txt_00.Text)
        gra5.Points.AddY(txt_00.Text)
        gra5.Points.AddY(txt_1.Text)
        gra5.Points.AddY(txt_2.Text)
        gra5.Points.AddY(txt_3.Text)
        gra5.Points.AddY(txt_4.Text)
        gra5.Points.AddY(txt_5.Text)
        gra5.Points.AddY(txt_6.Text)
        gra5.Points.AddY(txt_7.Text)
        gra5.Points.AddY(txt_8.Text)
        gra5.Points.AddY(txt_9.Text)
        gra5.Points.AddY(txt_10.Text)
        gra5.Points.AddY(txt_11.Text)
        gra5.Points.AddY(txt_12.Text)
        gra5.Points.AddY(txt_13.Text)

        ' Focus returns to txt_C, the same box the plot button moves to when readings are missing,
        ' so the user can start entering data again.
        txt_C.Focus()

    End Sub

    ''' <summary>
    ''' Runs on the back button and hands control from this form back to Form1.
    ''' </summary>
    Private Sub Btt_voltar_Click(sender As Object, e As EventArgs) Handles Btt_voltar.Click

        ' Form1 here is VB's default form instance. It is shown before this form closes, so one of
        ' the two forms stays on screen throughout the switch.
        Form1.Show()
        Me.Close()


    End Sub

End Class
