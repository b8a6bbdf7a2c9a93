' Draws a Jominy hardenability chart with three spline curves of fifteen points each: a maximum
' curve from pj0Max to pj14Max, a measured curve typed into txt_00 to txt_14, and a minimum curve
' from pj0Min to pj14Min. Each value passes through a g field and then a gg field of the class
' before it becomes a chart point. Every successful click clears Chart1 and adds the three series
' again, so the chart shows only the latest values. The KeyPress handlers limit the composition
' and parameter text boxes to digits, backspace and one comma, the form these values are expected
' to take.
Imports System.Windows.Forms.DataVisualization.Charting
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Windows.Forms
Imports System.Deployment.Internal.CodeSigning
Imports System.Drawing.Drawing2D
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole chart build in one pass. If any text conversion throws part way through, the
    ''' old series remain, because Chart1 is cleared only after the maximum curve is built.
    ''' </summary>
    Private Sub Btt_grafico_Click(sender As Object, e As EventArgs) Handles Btt_grafico.Click

        ' Draws only when txt_00, txt_1, txt_2, Txt_BoMax and Txt_Bo are all non-empty; txt_3 to
        ' txt_14 are not tested here. And does not short-circuit, so all five Text properties are
        ' read every time.
        If txt_00.Text <> "" And txt_1.Text <> "" And txt_2.Text <> "" And Txt_BoMax.Text <> "" And Txt_Bo.Text <> "" Then

            'pj0
            g0Max = pj0Max
            ' In VB, / is floating-point division, so dividing by 1 leaves the value as it is but
            ' yields a Double, for example 52 becomes 52.0.
            gg0Max = g0Max / 1

            'pj1
            g1Max = pj1Max
            gg1Max = g1Max / 1

            'pj2
            g2Max = pj2Max
            gg2Max = g2Max / 1

            'pj3
            g3Max = pj3Max
            gg3Max = g3Max / 1

            'pj4
            g4Max = pj4Max
            gg4Max = g4Max / 1

            'pj5
            g5Max = pj5Max
            gg5Max = g5Max / 1

            'pj6
            g6Max = pj6Max
            gg6Max = g6Max / 1

            'pj7
            g7Max = pj7Max
            gg7Max = g7Max / 1

            'pj8
            g8Max = pj8Max
            gg8Max = g8Max / 1

            'pj9
            g9Max = pj9Max
            gg9Max = g9Max / 1

            'pj10
            g10Max = pj10Max
            gg10Max = g10Max / 1

            'pj11
            g11Max = pj11Max
            gg11Max = g11Max / 1

            'pj12
            g12Max = pj12Max
            gg12Max = g12Max / 1

            'pj13
            g13Max = pj13Max
            gg13Max = g13Max / 1

            'pj14
            g14Max = pj14Max
            gg14Max = g14Max / 1

            ' Points added with AddY and no X value take consecutive X positions in the order they
            ' are added. The first point is pj0 and the fifteenth is pj14, so the order of these
            ' calls sets the distance axis.
            Dim Chrt1Max = New Series("Curva de Temperabilidade Jominy Máxima")
            Chrt1Max.ChartType = SeriesChartType.Spline
            Chrt1Max.Color = Color.Red
            Chrt1Max.BorderWidth = 2
            Chrt1Max.Points.AddY(Convert.ToDouble(gg0Max))
            Chrt1Max.Points.AddY(Convert.ToDouble(gg1Max))
            Chrt1Max.Points.AddY(Convert.ToDouble(gg2Max))
            Chrt1Max.Points.AddY(Convert.ToDouble(gg3Max))
            Chrt1Max.Points.AddY(Convert.ToDouble(gg4Max))
            Chrt1Max.Points.AddY(Convert.ToDouble(gg5Max))
            Chrt1Max.Points.AddY(Convert.ToDouble(gg6Max))
            Chrt1Max.Points.AddY(Convert.ToDouble(gg7Max))
            Chrt1Max.Points.AddY(Convert.ToDouble(gg8Max))
            Chrt1Max.Points.AddY(Convert.ToDouble(gg9Max))
            Chrt1Max.Points.AddY(Convert.ToDouble(gg10Max))
            Chrt1Max.Points.AddY(Convert.ToDouble(gg11Max))
            Chrt1Max.Points.AddY(Convert.ToDouble(gg12Max))
            Chrt1Max.Points.AddY(Convert.ToDouble(gg13Max))
            Chrt1Max.Points.AddY(Convert.ToDouble(gg14Max))

            'pj0
            g0 = txt_00.Text
            ' The typed text becomes a number on its way through g0 and the division. A comma is
            ' read as the decimal separator only under a culture that uses one, so "45,5" gives
            ' 45.5 there. Empty or non-numeric text makes the conversion throw.
            gg0 = g0 / 1

            'pj1
            g1 = txt_1.Text
            gg1 = g1 / 1

            'pj2
            g2 = txt_2.Text
            gg2 = g2 / 1

            'pj3
            g3 = txt_3.Text
            ' From here on the boxes were not in the emptiness check at the top, so an empty one
            ' reaches this conversion.
            gg3 = g3 / 1

            'pj4
            g4 = txt_4.Text
            gg4 = g4 / 1

            'pj5
            g5 = txt_5.Text
            gg5 = g5 / 1

            'pj6
            g6 = txt_6.Text
            gg6 = g6 / 1

            'pj7
            g7 = txt_7.Text
            gg7 = g7 / 1

            'pj8
            g8 = txt_8.Text
            gg8 = g8 / 1

            'pj9
            g9 = txt_9.Text
            gg9 = g9 / 1

            'pj10
            g10 = txt_10.Text
            gg10 = g10 / 1

            'pj11
            g11 = txt_11.Text
            gg11 = g11 / 1

            'pj12
            g12 = txt_12.Text
            gg12 = g12 / 1

            'pj13
            g13 = txt_13.Text
            gg13 = g13 / 1

            'pj14
            g14 = txt_14.Text
            gg14 = g14 / 1

            ' Clearing here still removes the previous click's curves before anything new is
            ' shown, because the maximum series built above has not been added yet.
            Chart1.Series.Clear()

            ' This series holds the measured curve taken from txt_00 to txt_14.
            Dim Chrt1Real = New Series("Curva de Temperabilidade Jominy Real")
            Chrt1Real.ChartType = SeriesChartType.Spline
            Chrt1Real.Color = Color.Blue
            Chrt1Real.BorderWidth = 2
            ' Measured points use the same X positions, 1 to 15, as the maximum curve, so each
            ' point lines up with its limit at the same distance.
            Chrt1Real.Points.AddY(Convert.ToDouble(gg0))
            Chrt1Real.Points.AddY(Convert.ToDouble(gg1))
            Chrt1Real.Points.AddY(Convert.ToDouble(gg2))
            Chrt1Real.Points.AddY(Convert.ToDouble(gg3))
            Chrt1Real.Points.AddY(Convert.ToDouble(gg4))
            Chrt1Real.Points.AddY(Convert.ToDouble(gg5))
            Chrt1Real.Points.AddY(Convert.ToDouble(gg6))
            Chrt1Real.Points.AddY(Convert.ToDouble(gg7))
            Chrt1Real.Points.AddY(Convert.ToDouble(gg8))
            Chrt1Real.Points.AddY(Convert.ToDouble(gg9))
            Chrt1Real.Points.AddY(Convert.ToDouble(gg10))
            Chrt1Real.Points.AddY(Convert.ToDouble(gg11))
            Chrt1Real.Points.AddY(Convert.ToDouble(gg12))
            Chrt1Real.Points.AddY(Convert.ToDouble(gg13))
            Chrt1Real.Points.AddY(Convert.ToDouble(gg14))

            'pj0
            g0Min = pj0Min
            ' The minimum curve follows the same g to gg to Double path as the maximum one,
            ' starting from the pj Min values.
            gg0Min = g0Min / 1

            'pj1
            g1Min = pj1Min
            gg1Min = g1Min / 1

            'pj2
            g2Min = pj2Min
            gg2Min = g2Min / 1

            'pj3
            g3Min = pj3Min
            gg3Min = g3Min / 1

            'pj4
            g4Min = pj4Min
            gg4Min = g4Min / 1

            'pj5
            g5Min = pj5Min
            gg5Min = g5Min / 1

            'pj6
            g6Min = pj6Min
            gg6Min = g6Min / 1

            'pj7
            g7Min = pj7Min
            gg7Min = g7Min / 1

            'pj8
            g8Min = pj8Min
            gg8Min = g8Min / 1

            'pj9
            g9Min = pj9Min
            gg9Min = g9Min / 1

            'pj10
            g10Min = pj10Min
            gg10Min = g10Min / 1

            'pj11
            g11Min = pj11Min
            gg11Min = g11Min / 1

            'pj12
            g12Min = pj12Min
            gg12Min = g12Min / 1

            'pj13
            g13Min = pj13Min
            gg13Min = g13Min / 1

            'pj14
            g14Min = pj14Min
            gg14Min = g14Min / 1


            Dim Chrt1Min = New Series("Curva de Temperabilidade Jominy Mínima")
            Chrt1Min.ChartType = SeriesChartType.Spline
            ' Red for the maximum, blue for the measured curve and green for the minimum tell the
            ' three splines apart.
            Chrt1Min.Color = Color.Green
            Chrt1Min.BorderWidth = 2
            Chrt1Min.Points.AddY(Convert.ToDouble(gg0Min))
            Chrt1Min.Points.AddY(Convert.ToDouble(gg1Min))
            Chrt1Min.Points.AddY(Convert.ToDouble(gg2Min))
            Chrt1Min.Points.AddY(Convert.ToDouble(gg3Min))
            Chrt1Min.Points.AddY(Convert.ToDouble(gg4Min))
            Chrt1Min.Points.AddY(Convert.ToDouble(gg5Min))
            Chrt1Min.Points.AddY(Convert.ToDouble(gg6Min))
            Chrt1Min.Points.AddY(Convert.ToDouble(gg7Min))
            Chrt1Min.Points.AddY(Convert.ToDouble(gg8Min))
            Chrt1Min.Points.AddY(Convert.ToDouble(gg9Min))
            Chrt1Min.Points.AddY(Convert.ToDouble(gg10Min))
            Chrt1Min.Points.AddY(Convert.ToDouble(gg11Min))
            Chrt1Min.Points.AddY(Convert.ToDouble(gg12Min))
            Chrt1Min.Points.AddY(Convert.ToDouble(gg13Min))
            Chrt1Min.Points.AddY(Convert.ToDouble(gg14Min))

            ' The order of Add sets the legend order and the drawing order: maximum first,
            ' measured in the middle, minimum last and on top.
            Chart1.Series.Add(Chrt1Max)
            Chart1.Series.Add(Chrt1Real)
            Chart1.Series.Add(Chrt1Min)

        Else

            ' This branch runs when any of the five required boxes is empty.
            MsgBox("Não existem indices de dureza para representar. Favor preencher os dados corretamente!")

            ' Moves focus to the carbon input so the user starts entering data again, then empties
            ' the three result boxes.
            txt_C.Focus()
            txt_pol.Text = ""
            txt_mm.Text = ""
            txt_inicial.Text = ""

            ' After this the chart has no series, so it is blank until a later click passes the
            ' check.
            Chart1.Series.Clear()

            Dim Chrt1 = New Series("Indice de Teórico Dureza Jominy")
            Chrt1.ChartType = SeriesChartType.Spline
            Chrt1.Color = Color.Red
            Chrt1.BorderWidth = 1
            Chrt1.Points.AddY(txt_00.Text)
            Chrt1.Points.AddY(txt_1.Text)
            Chrt1.Points.AddY(txt_2.Text)
            Chrt1.Points.AddY(txt_3.Text)
            Chrt1.Points.AddY(txt_4.Text)
            Chrt1.Points.AddY(txt_5.Text)
            Chrt1.Points.AddY(txt_6.Text)
            Chrt1.Points.AddY(txt_7.Text)
            Chrt1.Points.AddY(txt_8.Text)
            Chrt1.Points.AddY(txt_9.Text)
            Chrt1.Points.AddY(txt_10.Text)
            Chrt1.Points.AddY(txt_11.Text)
            Chrt1.Points.AddY(txt_12.Text)
            Chrt1.Points.AddY(txt_13.Text)
            Chrt1.Points.AddY(txt_14.Text)


        End If

    End Sub

    ''' <summary>
    ''' Setting e.Handled to True drops the typed character. The first test keeps only digits,
    ''' backspace and comma; the second drops a comma when the text already holds one.
    ''' </summary>
    Private Sub Txt_T_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_T.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        ' InStr is 1-based and returns 0 when the comma is absent. For "0,25" it returns 2, so a
        ' second comma is refused. The whole text is searched, so a comma is refused even when the
        ' existing one is selected and would be replaced.
        If e.KeyChar = "," And InStr(txt_T.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Uses the same two-step filter for txt_n.
    ''' </summary>
    Private Sub Txt_n_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_n.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(txt_n.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Char.IsNumber accepts any Unicode numeric character, not only 0 to 9, so the filter admits
    ''' more than ASCII digits.
    ''' </summary>
    Private Sub Txt_grao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_grao.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(txt_grao.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' txt_C, which gets focus when the chart cannot be drawn, follows the same one-comma rule.
    ''' </summary>
    Private Sub Txt_C_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_C.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(txt_C.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter for txt_Si. Backspace is always let through, so a box can still be emptied.
    ''' </summary>
    Private Sub Txt_Si_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Si.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(txt_Si.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter for txt_Mg; the rule is on keystrokes only, and the comma count is checked
    ''' against the text before the key is applied.
    ''' </summary>
    Private Sub Txt_Mg_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Mg.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(txt_Mg.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-one-comma filter for txt_Ni.
    ''' </summary>
    Private Sub Txt_Ni_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Ni.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(txt_Ni.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-one-comma filter for txt_Cr.
    ''' </summary>
    Private Sub Txt_Cr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Cr.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(txt_Cr.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-one-comma filter for txt_Mo.
    ''' </summary>
    Private Sub Txt_Mo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Mo.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(txt_Mo.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-one-comma filter for txt_Cu.
    ''' </summary>
    Private Sub Txt_Cu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Cu.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(txt_Cu.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-one-comma filter for txt_V.
    ''' </summary>
    Private Sub Txt_V_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_V.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(txt_V.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-one-comma filter for txt_Zr.
    ''' </summary>
    Private Sub Txt_Zr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Zr.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(txt_Zr.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Txt_Bo is one of the five boxes the chart button requires to be non-empty. The filter
    ''' controls which characters go in, not whether the box is empty.
    ''' </summary>
    Private Sub Txt_Bo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Bo.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(Txt_Bo.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter for the minimum carbon box. Its single allowed comma matches the comma decimal
    ''' form used by the other boxes.
    ''' </summary>
    Private Sub Txt_Cmin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Cmin.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(Txt_Cmin.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter for the minimum silicon box, the last handler in this set.
    ''' </summary>
    Private Sub Txt_SiMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_SiMin.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(Txt_SiMin.Text, ",") > 0 Then
            e.Handled = True
        End If
    End Sub
End Class
