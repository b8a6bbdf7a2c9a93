' Restricts a set of numeric TextBoxes to decimal input and opens a comparison window from a
' button. Each KeyPress handler runs the same two checks on the keystroke before it reaches its
' TextBox. The first check drops anything that is not a digit, backspace or comma. The second
' drops a comma if that box already holds one, so a comma works as the single decimal separator.
' The button opens Form5 only when both gg13 and gg6 are nonzero, and otherwise shows a message.
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' KeyPress fires before the TextBox inserts the character, so txt_T.Text still holds the old
    ''' value here, and setting e.Handled to True discards the key.
    ''' </summary>
    Private Sub Txt_T_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_T.KeyPress

        ' A key is rejected only when all three tests hold, so a comma passes this check and is
        ' left to the next one. VB's And evaluates every operand, which does no harm here because
        ' none has side effects. Char.IsNumber accepts any Unicode numeric character, not just 0
        ' to 9.
        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            ' The method does not return early, so the comma check below still runs, but for a
            ' non-comma key that check is always false.
            e.Handled = True
        End If

        ' InStr is 1-based and returns 0 when no comma is found. With text "1,5" and a typed
        ' comma, InStr gives 2 and the key is dropped. With text "15" it gives 0 and the comma is
        ' accepted.
        If (e.KeyChar = "," And InStr(txt_T.Text, ",") > 0) Then
            ' Handled is only ever set to True and never cleared, so a key rejected by either
            ' check stays rejected.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit and single-comma rule as the txt_T handler, applied to txt_n.
    ''' </summary>
    Private Sub Txt_n_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_n.KeyPress

        ' Typing "a" makes all three tests true, so the key is discarded. Typing "7" makes the
        ' first test false, so the key is kept unless the comma test applies.
        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        ' Only a typed comma can trigger this check. Digits and backspace are kept even when a
        ' comma is already present, so "3,7" can grow to "3,75".
        If (e.KeyChar = "," And InStr(txt_n.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Backspace passes both checks, so deleting the existing comma lets a new comma be typed
    ''' afterwards.
    ''' </summary>
    Private Sub Txt_grao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_grao.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        ' On an empty box InStr("", ",") is 0, so a leading comma is accepted and values such as
        ' ",5" can be entered.
        If (e.KeyChar = "," And InStr(txt_grao.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The handlers differ only in the control named in the Handles clause and the TextBox searched
    ''' by InStr. A new field needs a copy with both names changed, or the comma test would look at
    ''' the wrong box.
    ''' </summary>
    Private Sub Txt_C_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_C.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(txt_C.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_Si_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Si.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(txt_Si.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_Mg_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Mg.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(txt_Mg.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_Ni_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Ni.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(txt_Ni.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_Cr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Cr.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(txt_Cr.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_Mo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Mo.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(txt_Mo.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_Cu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Cu.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(txt_Cu.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_V_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_V.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(txt_V.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_Zr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Zr.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(txt_Zr.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The minimum-limit boxes follow the same digit and single-comma rule as the composition boxes
    ''' above.
    ''' </summary>
    Private Sub Txt_Cmin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Cmin.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        ' Each box checks only its own text, so a comma in one box never blocks a comma in
        ' another.
        If (e.KeyChar = "," And InStr(Txt_Cmin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_SiMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_SiMin.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_SiMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_MgMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_MgMin.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_MgMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_NiMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_NiMin.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_NiMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_CrMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_CrMin.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_CrMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_MoMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_MoMin.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_MoMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_CuMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_CuMin.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_CuMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_VMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_VMin.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_VMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_ZrMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_ZrMin.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_ZrMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The maximum-limit boxes use the same rule. The filter looks only at characters, not at
    ''' magnitudes, so a minimum larger than its maximum can still be typed.
    ''' </summary>
    Private Sub Txt_CMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_CMax.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_CMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_SiMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_SiMax.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_SiMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_MgMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_MgMax.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_MgMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_NiMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_NiMax.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_NiMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_CrMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_CrMax.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_CrMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_MoMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_MoMax.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_MoMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_CuMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_CuMax.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_CuMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_VMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_VMax.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_VMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_ZrMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_ZrMax.KeyPress

        If (Not Char.IsNumber(e.KeyChar)) And (e.KeyChar <> vbBack) And (e.KeyChar <> ",") Then
            e.Handled = True
        End If

        If (e.KeyChar = "," And InStr(Txt_ZrMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The comparison window can open only after both gg13 and gg6 have been set to nonzero values
    ''' elsewhere in the form. Otherwise the user gets a message and nothing opens.
    ''' </summary>
    Private Sub Btt_comp_Click(sender As Object, e As EventArgs) Handles Btt_comp.Click

        ' Both operands are evaluated because And does not short-circuit. With gg13 = 5 and gg6 =
        ' 0 the condition is False, so the Else branch runs.
        If gg13 <> 0 And gg6 <> 0 Then
            ' Show opens the window modelessly and returns at once, so this form stays usable
            ' while Form5 is displayed.
            Form5.Show()
        Else
            ' The message tells the user that the calculated Jominy curve chart must be ready
            ' before a comparison can be made.
            MsgBox("É necessário ter o Gráfico da Curva Jominy Calculada pronto para realizar a comparação !")
        End If

    End Sub

End Class
