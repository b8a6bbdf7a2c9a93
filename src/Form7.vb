' Draws two 15-point spline curves on Chart1 from numbers typed into 30 text boxes when Button1 is
' clicked. The boxes txt_00 to txt_14 feed the blue series and txt_esp00 to txt_esp14 feed the red
' series, each read in index order. The chart is cleared on every click, so only the latest pair
' of curves is shown. If any box fails the numeric check, no curve is drawn and a message asks the
' user to fill in the data.
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fifteen boxes, read from txt_00 up to txt_14, supply the first through fifteenth
    ''' points of the blue series, and the boxes' index order sets the point order on the chart.
    ''' </summary>
    Friend WithEvents txt_14 As TextBox
    Friend WithEvents txt_13 As TextBox
    Friend WithEvents txt_12 As TextBox
    Friend WithEvents txt_11 As TextBox
    Friend WithEvents txt_10 As TextBox
    Friend WithEvents txt_9 As TextBox
    Friend WithEvents txt_8 As TextBox
    Friend WithEvents txt_7 As TextBox
    Friend WithEvents txt_6 As TextBox
    Friend WithEvents txt_5 As TextBox
    Friend WithEvents txt_4 As TextBox
    Friend WithEvents txt_3 As TextBox
    Friend WithEvents txt_2 As TextBox
    Friend WithEvents txt_1 As TextBox
    Friend WithEvents txt_00 As TextBox

    ''' <summary>
    ''' Each click rebuilds both series from the current box contents, so nothing from an earlier
    ''' click is kept apart from what the boxes still hold.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        ' Clearing first means a failed check also leaves the chart empty rather than showing
        ' curves from an earlier click.
        Chart1.Series.Clear()
        ' Every box below is converted to Decimal, so each must hold a number: an empty box or a
        ' lone comma would make its conversion throw.
        If Array.TrueForAll({txt_00, txt_1, txt_2, txt_3, txt_4, txt_5, txt_6, txt_7, txt_8, txt_9, txt_10, txt_11, txt_12, txt_13, txt_14, txt_esp00, txt_esp1, txt_esp2, txt_esp3, txt_esp4, txt_esp5, txt_esp6, txt_esp7, txt_esp8, txt_esp9, txt_esp10, txt_esp11, txt_esp12, txt_esp13, txt_esp14}, Function(box) IsNumeric(box.Text)) Then

            ' The implicit String-to-Decimal conversion follows the current culture's number
            ' format, which matches the culture IsNumeric uses in the check above. Dividing by 1
            ' leaves the value unchanged, so b0 equals the number typed in txt_00, and the same
            ' holds for b1 to b14.
            Dim indices_de_dureza_extremidade As Decimal = txt_00.Text
            Dim b0 As Decimal = indices_de_dureza_extremidade / 1
            Dim indices_de_dureza_1 As Decimal = txt_1.Text
            Dim b1 As Decimal = indices_de_dureza_1 / 1

            Dim indices_de_dureza_2 As Decimal = txt_2.Text
            Dim b2 As Decimal = indices_de_dureza_2 / 1
            Dim indices_de_dureza_3 As Decimal = txt_3.Text
            Dim b3 As Decimal = indices_de_dureza_3 / 1

            Dim indices_de_dureza_4 As Decimal = txt_4.Text
            Dim b4 As Decimal = indices_de_dureza_4 / 1
            Dim indices_de_dureza_5 As Decimal = txt_5.Text
            Dim b5 As Decimal = indices_de_dureza_5 / 1

            Dim indices_de_dureza_6 As Decimal = txt_6.Text
            Dim b6 As Decimal = indices_de_dureza_6 / 1
            Dim indices_de_dureza_7 As Decimal = txt_7.Text
            Dim b7 As Decimal = indices_de_dureza_7 / 1

            Dim indices_de_dureza_8 As Decimal = txt_8.Text
            Dim b8 As Decimal = indices_de_dureza_8 / 1
            Dim indices_de_dureza_9 As Decimal = txt_9.Text
            Dim b9 As Decimal = indices_de_dureza_9 / 1

            Dim indices_de_dureza_10 As Decimal = txt_10.Text
            Dim b10 As Decimal = indices_de_dureza_10 / 1
            Dim indices_de_dureza_11 As Decimal = txt_11.Text
            Dim b11 As Decimal = indices_de_dureza_11 / 1

            Dim indices_de_dureza_12 As Decimal = txt_12.Text
            Dim b12 As Decimal = indices_de_dureza_12 / 1
            Dim indices_de_dureza_13 As Decimal = txt_13.Text
            Dim b13 As Decimal = indices_de_dureza_13 / 1

            Dim indices_de_dureza_14 As Decimal = txt_14.Text
            Dim b14 As Decimal = indices_de_dureza_14 / 1


            ' The txt_esp boxes go through the same conversion, giving be0 to be14 for the red
            ' series in the same index order as the b values.
            Dim indices_de_dureza_extremidade_espreuvete As Decimal = txt_esp00.Text
            Dim be0 As Decimal = indices_de_dureza_extremidade_espreuvete / 1

            Dim indices_de_dureza_1_espreuvete As Decimal = txt_esp1.Text
            Dim be1 As Decimal = indices_de_dureza_1_espreuvete / 1
            Dim indices_de_dureza_2_espreuvete As Decimal = txt_esp2.Text
            Dim be2 As Decimal = indices_de_dureza_2_espreuvete / 1
            Dim indices_de_dureza_3_espreuvete As Decimal = txt_esp3.Text
            Dim be3 As Decimal = indices_de_dureza_3_espreuvete / 1

            Dim indices_de_dureza_4_espreuvete As Decimal = txt_esp4.Text
            Dim be4 As Decimal = indices_de_dureza_4_espreuvete / 1
            Dim indices_de_dureza_5_espreuvete As Decimal = txt_esp5.Text
            Dim be5 As Decimal = indices_de_dureza_5_espreuvete / 1

            Dim indices_de_dureza_6_espreuvete As Decimal = txt_esp6.Text
            Dim be6 As Decimal = indices_de_dureza_6_espreuvete / 1
            Dim indices_de_dureza_7_espreuvete As Decimal = txt_esp7.Text
            Dim be7 As Decimal = indices_de_dureza_7_espreuvete / 1

            Dim indices_de_dureza_8_espreuvete As Decimal = txt_esp8.Text
            Dim be8 As Decimal = indices_de_dureza_8_espreuvete / 1
            Dim indices_de_dureza_9_espreuvete As Decimal = txt_esp9.Text
            Dim be9 As Decimal = indices_de_dureza_9_espreuvete / 1

            Dim indices_de_dureza_10_espreuvete As Decimal = txt_esp10.Text
            Dim be10 As Decimal = indices_de_dureza_10_espreuvete / 1
            Dim indices_de_dureza_11_espreuvete As Decimal = txt_esp11.Text
            Dim be11 As Decimal = indices_de_dureza_11_espreuvete / 1

            Dim indices_de_dureza_12_espreuvete As Decimal = txt_esp12.Text
            Dim be12 As Decimal = indices_de_dureza_12_espreuvete / 1
            Dim indices_de_dureza_13_espreuvete As Decimal = txt_esp13.Text
            Dim be13 As Decimal = indices_de_dureza_13_espreuvete / 1

            Dim indices_de_dureza_14_espreuvete As Decimal = txt_esp14.Text
            Dim be14 As Decimal = indices_de_dureza_14_espreuvete / 1

            ' The collection is cleared again just before the new series are added, so Series.Add
            ' never meets a leftover series with the same name, which the chart's named collection
            ' would reject.
            Chart1.Series.Clear()

            ' The series name is the text the chart legend shows, and the Spline type draws a
            ' smoothed line through the points instead of straight segments.
            Dim series1 As New Series("Curva de Temperabilidade Jominy Teórica") With
                {.ChartType = SeriesChartType.Spline, .Color = Color.Blue, .BorderWidth = 1}

            series1.Points.AddY(Convert.ToDouble(b0))
            series1.Points.AddY(Convert.ToDouble(b1))
            series1.Points.AddY(Convert.ToDouble(b2))
            series1.Points.AddY(Convert.ToDouble(b3))

            series1.Points.AddY(Convert.ToDouble(b4))
            series1.Points.AddY(Convert.ToDouble(b5))
            series1.Points.AddY(Convert.ToDouble(b6))
            series1.Points.AddY(Convert.ToDouble(b7))
            series1.Points.AddY(Convert.ToDouble(b8))
            series1.Points.AddY(Convert.ToDouble(b9))
            series1.Points.AddY(Convert.ToDouble(b10))
            series1.Points.AddY(Convert.ToDouble(b11))
            series1.Points.AddY(Convert.ToDouble(b12))
            series1.Points.AddY(Convert.ToDouble(b13))
            series1.Points.AddY(Convert.ToDouble(b14))


            ' The red series uses the same point count and order as the blue one, so each be value
            ' lines up at the same horizontal position as the b value with the same index.
            Dim series2 As New Series("Curva de Temperabilidade Jominy Prática") With
                {.ChartType = SeriesChartType.Spline, .Color = Color.Red, .BorderWidth = 1}
            series2.Points.AddY(Convert.ToDouble(be0))
            series2.Points.AddY(Convert.ToDouble(be1))
            series2.Points.AddY(Convert.ToDouble(be2))
            series2.Points.AddY(Convert.ToDouble(be3))

            series2.Points.AddY(Convert.ToDouble(be4))
            series2.Points.AddY(Convert.ToDouble(be5))
            series2.Points.AddY(Convert.ToDouble(be6))
            series2.Points.AddY(Convert.ToDouble(be7))
            series2.Points.AddY(Convert.ToDouble(be8))
            series2.Points.AddY(Convert.ToDouble(be9))
            series2.Points.AddY(Convert.ToDouble(be10))
            series2.Points.AddY(Convert.ToDouble(be11))
            series2.Points.AddY(Convert.ToDouble(be12))
            series2.Points.AddY(Convert.ToDouble(be13))
            series2.Points.AddY(Convert.ToDouble(be14))

            ' Adding series1 first means series2 is drawn after it and appears on top where the
            ' two curves cross.
            Chart1.Series.Add(series1)
            Chart1.Series.Add(series2)

        Else
            ' This branch runs when even one of the 30 boxes is empty or not numeric, and none of
            ' the values are converted in that case.
            MsgBox("Não existem indices de dureza para representar. Favor preencher os dados corretamente!")
            Chart1.Series.Clear()
            ' Focus always moves to txt_esp00, whichever box actually failed the check.
            txt_esp00.Focus()

        End If


    End Sub



End Class
