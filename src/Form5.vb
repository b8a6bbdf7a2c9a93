Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Comparison for steels without boron, opened by Form4's Comparar: Form4's calculated hardness
''' at the 15 Jominy points beside the 15 measured ones, drawn as two curves.
''' </summary>
Public Class Form5

    Private Function Teoricas() As TextBox()
        Return {txt_00, txt_1, txt_2, txt_3, txt_4, txt_5, txt_6, txt_7, txt_8, txt_9, txt_10, txt_11, txt_12, txt_13, txt_14}
    End Function

    Private Function Praticas() As TextBox()
        Return {txt_esp00, txt_esp1, txt_esp2, txt_esp3, txt_esp4, txt_esp5, txt_esp6, txt_esp7, txt_esp8, txt_esp9, txt_esp10, txt_esp11, txt_esp12, txt_esp13, txt_esp14}
    End Function

    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Form4 is the default instance that opened this screen.
        Dim calculadas As TextBox() = {Form4.txt_00, Form4.txt_1, Form4.txt_2, Form4.txt_3, Form4.txt_4, Form4.txt_5, Form4.txt_6, Form4.txt_7, Form4.txt_8, Form4.txt_9, Form4.txt_10, Form4.txt_11, Form4.txt_12, Form4.txt_13, Form4.txt_14}
        Dim mostradas As TextBox() = Teoricas()
        For i As Integer = 0 To 14
            mostradas(i).Text = calculadas(i).Text
        Next
    End Sub

    ''' <summary>
    ''' Replaces the chart with two 15-point spline curves, as Form7 does: the txt_ boxes feed the
    ''' "Teórica" series and the txt_esp boxes the "Prática" series.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Chart1.Series.Clear()
        If Teoricas().Concat(Praticas()).All(Function(box) IsNumeric(box.Text)) Then
            Dim series1 As New Series("Curva de Temperabilidade Jominy Teórica") With
                {.ChartType = SeriesChartType.Spline, .Color = Color.Blue, .BorderWidth = 1}
            Dim series2 As New Series("Curva de Temperabilidade Jominy Prática") With
                {.ChartType = SeriesChartType.Spline, .Color = Color.Red, .BorderWidth = 1}
            For Each box As TextBox In Teoricas()
                series1.Points.AddY(Convert.ToDouble(CDec(box.Text)))
            Next
            For Each box As TextBox In Praticas()
                series2.Points.AddY(Convert.ToDouble(CDec(box.Text)))
            Next
            Chart1.Series.Add(series1)
            Chart1.Series.Add(series2)
        Else
            MsgBox("Não existem indices de dureza para representar. Favor preencher os dados corretamente!")
            txt_esp00.Focus()
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        For Each box As TextBox In Praticas()
            box.Text = ""
        Next
        Chart1.Series.Clear()
        txt_esp00.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Form1.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Form7's filter for the measured boxes: digits, backspace and one decimal comma.
    ''' </summary>
    Private Sub txt_esp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp00.KeyPress, txt_esp1.KeyPress, txt_esp2.KeyPress, txt_esp3.KeyPress, txt_esp4.KeyPress, txt_esp5.KeyPress, txt_esp6.KeyPress, txt_esp7.KeyPress, txt_esp8.KeyPress, txt_esp9.KeyPress, txt_esp10.KeyPress, txt_esp11.KeyPress, txt_esp12.KeyPress, txt_esp13.KeyPress, txt_esp14.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(CType(sender, TextBox).Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub
End Class
