Partial Public Class Form7
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_FBreal As TextBox
    Friend WithEvents Txt_dimart As TextBox

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Form1 is the VB default instance, so the shared form is shown rather than a new one.
        Form1.Show()
        Me.Close()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        Dim dima As Decimal
        ' Only empty text is skipped; any other text goes straight to conversion.
        If Txt_dimart.Text <> "" Then
            ' The conversion follows the current culture, so the comma the key filter lets through
            ' is read as the decimal mark only where the culture uses a comma.
            dima = Txt_dimart.Text
            Dim ftam As Decimal
            ' Polynomial in the diameter. The literals are Double, so the sum is worked out in
            ' Double and converted to Decimal on assignment. Example: dima = 10 gives 0.35 + 82.62
            ' - 23.1 + 4.05 - 0.29 = 63.63.
            ftam = 0.35 + 8.262 * dima - 0.231 * (dima * dima) + 0.00405 * (dima * dima * dima) - 0.000029 * (dima * dima * dima * dima)
            Dim Fbr As Decimal
            Dim ftan As Decimal
            ' Form6 is the VB default instance, read at click time, so the divisor is whatever
            ' that screen shows now. It must convert to a nonzero number, since Decimal division
            ' by zero throws.
            ftan = Form6.txt_fant.Text
            Fbr = ftam / ftan
            txt_FBreal.Text = Fbr
            ' N3 rounds to three decimals and adds group separators in the current culture. With
            ' ftam = 63.63 and ftan = 50 the result is 1.2726, shown as 1.273 with the culture's
            ' decimal mark.
            txt_FBreal.Text = String.Format("{0:N3}", Fbr)
        End If
    End Sub

    Private Sub Txt_dimart_TextChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub Txt_dimart_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Backspace must stay allowed or digits could not be erased. Char.IsNumber also accepts
        ' other Unicode numeric characters, not only 0 to 9.
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
        If (e.KeyChar = ",") Then
            ' A second comma is refused. The first one may sit anywhere, even as the first
            ' character.
            If Not InStr(Txt_dimart.Text, ",") = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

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
