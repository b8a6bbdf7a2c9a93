' Limits typing in the minimum and maximum text boxes to a decimal number that uses a comma as its
' separator, and sends the user either to the comparison or back to the starting form. Every
' KeyPress handler runs the same two checks on its own box. The first check rejects any key that
' is not a numeric character, Backspace or a comma. The second check rejects a comma when the box
' already holds one, and setting e.Handled to True keeps the key out of the box. The compare
' button opens Form7 only when gg13 and gg6 both hold a value, and the back button shows Form1
' before closing this form.
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Char.IsNumber accepts any Unicode numeric character, not only 0 to 9, so those characters
    ''' also pass the first check. Chr(Keys.Back) is the Backspace character, code 8, and it stays
    ''' allowed so the user can still delete.
    ''' </summary>
    Private Sub Txt_MgMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_MgMin.KeyPress
        ' These And operators do not short-circuit, so all three comparisons run. The key is
        ' blocked only when all three are true, meaning it is not numeric, not Backspace and not a
        ' comma.
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        ' InStr returns the 1-based position of the first comma, or 0 if there is none. With
        ' "12,5" in the box, a typed comma gives 3, which is above 0, so it is blocked. With
        ' "125", InStr gives 0 and the comma goes through.
        If (e.KeyChar = "," And InStr(Txt_MgMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same two-step filter as the Mg box, applied here to Txt_NiMin.
    ''' </summary>
    Private Sub Txt_NiMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_NiMin.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_NiMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_CrMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_CrMin.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_CrMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_MoMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_MoMin.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_MoMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_CuMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_CuMin.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_CuMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_VMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_VMin.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_VMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The Zr and Bo minimum boxes use this filter unchanged. A comma typed into an empty box is
    ''' accepted and becomes the first character.
    ''' </summary>
    Private Sub Txt_ZrMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_ZrMin.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_ZrMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_BoMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_BoMin.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_BoMin.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub


    ' Apenas números
    Private Sub Txt_CMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_CMax.KeyPress
        ' The maximum boxes repeat the same filter. Any change to the allowed characters must be
        ' copied into every handler, or the minimum and maximum boxes will accept different input.
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_CMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_SiMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_SiMax.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_SiMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_MgMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_MgMax.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_MgMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_NiMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_NiMax.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_NiMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_CrMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_CrMax.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_CrMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_MoMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_MoMax.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_MoMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_CuMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_CuMax.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_CuMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_VMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_VMax.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_VMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_ZrMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_ZrMax.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_ZrMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' This is the last maximum box. The comma test reads only this box's own Text, so each box may
    ''' hold its own single comma.
    ''' </summary>
    Private Sub Txt_BoMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_BoMax.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = "," And InStr(Txt_BoMax.Text, ",") > 0) Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' The warning text says the calculated Jominy curve chart must be ready before the comparison
    ''' can run.
    ''' </summary>
    Private Sub Btt_comp_Click(sender As Object, e As EventArgs) Handles Btt_comp.Click
        ' If gg13 or gg6 still equals Nothing, the message box is shown and Form7 is not opened.
        If (gg13 <> Nothing And gg6 <> Nothing) Then
            ' Show opens Form7 without blocking, so this form stays open and usable behind it.
            Form7.Show()
        Else
            MsgBox("É necessário ter o Gráfico da Curva Jominy Calculada pronto para realizar a comparação !")
        End If
    End Sub
    ''' <summary>
    ''' Form1 is shown first and this form is closed afterwards. A form opened with Show is disposed
    ''' when it is closed.
    ''' </summary>
    Private Sub Btt_voltar_Click(sender As Object, e As EventArgs) Handles Btt_voltar.Click
        Form1.Show()
        Me.Close()
    End Sub

End Class
