' Displays values from Form6 and lets the user type numbers into the txt_esp boxes and Txt_dimart.
' Form7_Load copies Form6's default instance box by box. Button5 reads Form6 again for its
' divisor, so Form6 must hold its values both when this form opens and when the button is pressed.
' Button3 resets only the user's entries and the chart, and Button4 returns to Form1. The KeyPress
' handlers limit every entry box to digits, backspace and a single comma.
Partial Public Class Form7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives Button5's result, and Button3 empties it; unlike the entry boxes, it has no key
    ''' filter.
    ''' </summary>
    Friend WithEvents txt_FBreal As TextBox
    ''' <summary>
    ''' Distance read by Button5 as the input to its polynomial; Button3 empties it.
    ''' </summary>
    Friend WithEvents Txt_dimart As TextBox

    ''' <summary>
    ''' Shows Form6's data and calculated results, read from its default instance as the report and
    ''' Button5 do.
    ''' </summary>
    Private Sub Form7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Entries here and in the array below are paired by index, so both must list the same
        ' number of boxes in the same order. The loop runs over this array's length, so a shorter
        ' second array would throw.
        Dim shown As TextBox() = {txt_C, txt_Si, txt_Mg, txt_Ni, txt_Cr, txt_Mo, txt_Cu, txt_V, txt_Zr, txt_Bo, txt_pol, txt_mm, txt_inicial, txt_mart, txt_00, txt_1, txt_2, txt_3, txt_4, txt_5, txt_6, txt_7, txt_8, txt_9, txt_10, txt_11, txt_12, txt_13, txt_14, txt_T, txt_grao, txt_fab, txt_id, txt_n, txt_serie}
        ' Reading through Form6's default instance gets whatever that instance holds now; if it
        ' was never created, a new one is made and its designer values are copied.
        Dim calculated As TextBox() = {Form6.txt_C, Form6.txt_Si, Form6.txt_Mg, Form6.txt_Ni, Form6.txt_Cr, Form6.txt_Mo, Form6.txt_Cu, Form6.txt_V, Form6.txt_Zr, Form6.Txt_Bo, Form6.txt_pol, Form6.txt_mm, Form6.txt_inicial, Form6.txt_mart, Form6.txt_00, Form6.txt_1, Form6.txt_2, Form6.txt_3, Form6.txt_4, Form6.txt_5, Form6.txt_6, Form6.txt_7, Form6.txt_8, Form6.txt_9, Form6.txt_10, Form6.txt_11, Form6.txt_12, Form6.txt_13, Form6.txt_14, Form6.txt_T, Form6.txt_grao, Form6.txt_fab, Form6.txt_id, Form6.txt_n, Form6.txt_serie}
        For i As Integer = 0 To shown.Length - 1
            shown(i).Text = calculated(i).Text
        Next
    End Sub

    ''' <summary>
    ''' Empties what a user types on this screen and the chart. The values shown from Form6 stay.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Only the boxes the user fills or Button5 writes are listed here, so the boxes filled
        ' from Form6 in Form7_Load keep their text.
        For Each box As TextBox In {txt_esp00, txt_esp1, txt_esp2, txt_esp3, txt_esp4, txt_esp5, txt_esp6, txt_esp7, txt_esp8, txt_esp9, txt_esp10, txt_esp11, txt_esp12, txt_esp13, txt_esp14, Txt_dimart, txt_FBreal}
            box.Text = ""
        Next
        ' Removes every series, not just its points, so any code that draws the chart must add its
        ' series again.
        Chart1.Series.Clear()
        ' Returns the cursor to the first entry box for a new round of input.
        txt_esp00.Focus()
    End Sub

    ''' <summary>
    ''' Opens Form1's default instance, then closes this form, so the values typed here are lost.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Form1.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the distance through a fourth-degree polynomial and divides the result by
    ''' Form6.txt_fant, showing the ratio to three decimals.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim dima As Decimal
        ' Nothing is worked out unless the distance and Form6's diameter before boron are numbers.
        If IsNumeric(Txt_dimart.Text) And IsNumeric(Form6.txt_fant.Text) Then
            ' Implicit conversion from string to Decimal follows the current culture, so a comma
            ' is read as the decimal separator where the culture uses one.
            dima = Txt_dimart.Text
            Dim ftam As Decimal
            ' Worked example: dima = 10 gives 0.35 + 82.62 - 23.1 + 4.05 - 0.29 = 63.63.
            ftam = 0.35 + 8.262 * dima - 0.231 * (dima * dima) + 0.00405 * (dima * dima * dima) - 0.000029 * (dima * dima * dima * dima)
            Dim Fbr As Decimal
            Dim ftan As Decimal
            ' Read from Form6 again on every click, so a change made there after this form opened
            ' is used.
            ftan = Form6.txt_fant.Text
            ' Continuing the example with ftan = 50 gives 63.63 / 50 = 1.2726.
            Fbr = ftam / ftan
            txt_FBreal.Text = Fbr
            ' N3 rounds to three decimals with the culture's separators, so 1.2726 shows as 1.273
            ' or 1,273; this replaces the text set just above.
            txt_FBreal.Text = String.Format("{0:N3}", Fbr)
        End If
    End Sub

    Private Sub Txt_dimart_TextChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Marks the key handled, so it never reaches the box, unless it is a numeric character,
    ''' backspace or comma. Char.IsNumber also admits numeric characters outside 0 to 9.
    ''' </summary>
    Private Sub Txt_dimart_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_dimart.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        ' InStr returns 0 when the text has no comma, so a nonzero result refuses a second comma
        ' and at most one can be typed.
        If (e.KeyChar = ",") Then
            If Not InStr(Txt_dimart.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter as Txt_dimart_KeyPress, but it looks for an existing comma in this box's own
    ''' text; the handlers below repeat it for txt_esp1 through txt_esp14.
    ''' </summary>
    Private Sub txt_esp00_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp00.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp00.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_esp1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp1.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp1.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_esp2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp2.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp2.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, ties this handler to txt_esp3.
    ''' </summary>
    Private Sub txt_esp3KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp3.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp3.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_esp4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp4.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp4.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_esp5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp5.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp5.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_esp6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp6.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp6.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_esp7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp7.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp7.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_esp8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp8.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp8.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_esp9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp9.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp9.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_esp10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp10.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp10.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_esp11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp11.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp11.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_esp12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp12.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp12.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_esp13_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp13.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp13.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Last of the filters, so every box Button3 clears except txt_FBreal accepts only digits,
    ''' backspace and one comma.
    ''' </summary>
    Private Sub txt_esp14_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_esp14.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            If Not InStr(txt_esp14.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub
End Class
