Option Explicit On
Imports Microsoft.VisualBasic.FileIO.FileSystem 'biblioteca abrir arquivos
Imports System.Data.OleDb
Imports System.Data.Odbc
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs three passes in a fixed order: the nominal composition (txt_C to txt_Zr), then the Min
    ''' limits, then the Max limits. Each pass checks ranges, builds the nine element factors, the
    ''' ideal critical diameter, the factor FB and fifteen end-quench points. Only the nominal pass
    ''' writes its results to the form. The Min and Max passes keep theirs in the *Min and *Max
    ''' members. The one exception is txt_fant, which receives the nominal mm at the end of the Max
    ''' pass.
    ''' </summary>
    Private Sub Btt_calcular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btt_calcular.Click
        ' These Decimal locals hold the two curve values that are averaged in the FB transition
        ' bands of the nominal pass: faixaNCurvaK is curve K, of the nine listed before the FB
        ' chain, in the N-th band between two single-curve bands. They start at 0 on every click.
        Dim faixa1Curva1, faixa1Curva2, faixa2Curva2, faixa2Curva3, faixa3Curva3, faixa3Curva4, faixa4Curva4, faixa4Curva5, faixa5Curva5, faixa5Curva6, faixa6Curva6, faixa6Curva7, faixa7Curva7, faixa7Curva8, faixa8Curva8, faixa8Curva9 As Decimal
        ' The nominal pass needs all 27 boxes to hold numbers. If any box is blank or holds no
        ' number, such as a lone comma, this pass is skipped with a message, but the Min and Max
        ' passes further down still run. CDbl would raise InvalidCastException on such text, and
        ' it parses with the current culture's decimal separator, so a comma or a point is
        ' accepted according to the machine's settings.
        If Not IsNumeric(txt_C.Text) Or Not IsNumeric(txt_Si.Text) Or Not IsNumeric(txt_Mg.Text) Or Not IsNumeric(txt_Ni.Text) Or Not IsNumeric(txt_Cr.Text) Or Not IsNumeric(txt_Mo.Text) Or Not IsNumeric(txt_Cu.Text) Or Not IsNumeric(txt_V.Text) Or Not IsNumeric(txt_Zr.Text) Or Not IsNumeric(Txt_Cmin.Text) Or Not IsNumeric(Txt_SiMin.Text) Or Not IsNumeric(Txt_MgMin.Text) Or Not IsNumeric(Txt_NiMin.Text) Or Not IsNumeric(Txt_CrMin.Text) Or Not IsNumeric(Txt_MoMin.Text) Or Not IsNumeric(Txt_CuMin.Text) Or Not IsNumeric(Txt_VMin.Text) Or Not IsNumeric(Txt_ZrMin.Text) Or Not IsNumeric(Txt_CMax.Text) Or Not IsNumeric(Txt_SiMax.Text) Or Not IsNumeric(Txt_MgMax.Text) Or Not IsNumeric(Txt_NiMax.Text) Or Not IsNumeric(Txt_CrMax.Text) Or Not IsNumeric(Txt_MoMax.Text) Or Not IsNumeric(Txt_CuMax.Text) Or Not IsNumeric(Txt_VMax.Text) Or Not IsNumeric(Txt_ZrMax.Text) Then
            ' If even one of the 27 boxes fails this test, the whole nominal pass is skipped, even
            ' for a Min or Max box that the nominal formulas never read. Nothing on the form is
            ' cleared in this branch, so the factor, diameter and point boxes keep the results of
            ' the last click that completed. MsgBox is modal, so the rest of the handler waits
            ' until the user closes the box.
            MsgBox("Existe campos em branco! Por favor preencher os dados corretamente!")
            ' Focus goes back to the first nominal box so the user can start filling in again.
            txt_C.Focus()
        Else
            ' These pair checks test only the Min box against the lower limit and only the Max box
            ' against the upper limit; for carbon, the Min box is held to 0.90 too, since the Min
            ' pass's FB chain reads it again. A failure clears both boxes. Execution does not stop, and
            ' the cleared Min box is later caught by the Min pass blank test. When several checks
            ' fail, each one shows its own message box, and focus ends on the last box cleared.
            If CDbl(Txt_Cmin.Text) < 0.01 Or CDbl(Txt_Cmin.Text) > 0.9 Or CDbl(Txt_CMax.Text) > 0.9 Then
                ' Txt_Cmin is held to both ends of 0.01 to 0.90, but Txt_CMax only to the upper
                ' end. A Max carbon below 0.01 therefore passes this pair and is caught later by
                ' the Max pass's own two-sided check. VB's Or does not short-circuit, so all three
                ' CDbl calls run even when the first comparison already fails.
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C) Minima e Máxima não devem " & vbCrLf & "                        ultrapassar seus limites de 0,01% á 0,90% respectivamente!")
                ' Clearing the Max box as well as the Min box reaches beyond this pass. The
                ' numeric tests of both the Min pass and the Max pass cover the Max boxes, so a
                ' cleared Max box stops both later passes with a "campos em branco" message. A
                ' cleared Min box stops only the Min pass, because the Max pass's test does not
                ' read the Min boxes.
                Txt_Cmin.Text = ""
                Txt_CMax.Text = ""
                ' These Focus calls are not final. Each later failing check moves focus again, and
                ' the blank-field branches further down can move it once more, so the caret ends
                ' on whichever box the last failing step chose.
                Txt_Cmin.Focus()
            End If
            ' Each side of the pair is tested against one end only. With a valid Max, a Txt_SiMin
            ' of 2.5 passes here and reaches the Min factor chain, where a value above 2.00 takes
            ' that chain's Else branch. Likewise a Txt_SiMax below 0.01 passes here and is left
            ' for the Max pass's two-sided check.
            If CDbl(Txt_SiMin.Text) < 0.01 Or CDbl(Txt_SiMax.Text) > 2.0 Then
                ' vbCrLf breaks the message into two lines, and the run of spaces in front of the
                ' second part indents it inside the message box.
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Silicio(Si) Minima e Máxima não devem ultrapassar" & vbCrLf & "                        seus limites de 0,01% á 2,00% respectivamente!")
                Txt_SiMin.Text = ""
                Txt_SiMax.Text = ""
                Txt_SiMin.Focus()
            End If
            ' As with Si, only the lower end of Txt_MgMin is tested here. A Min value above 1.95
            ' gets through, and the Min factor chain rejects it later by clearing Txt_MgMin.
            If CDbl(Txt_MgMin.Text) < 0.01 Or CDbl(Txt_MgMax.Text) > 1.95 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mg) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 1,95% respectivamente!")
                Txt_MgMin.Text = ""
                Txt_MgMax.Text = ""
                Txt_MgMin.Focus()
            End If
            ' A Txt_NiMin above 3.50 is not caught here. In the Min pass it falls past both pieces
            ' of the Ni factor, the line and the cubic, and lands in that chain's Else.
            If CDbl(Txt_NiMin.Text) < 0.01 Or CDbl(Txt_NiMax.Text) > 3.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 3,50% respectivamente!")
                Txt_NiMin.Text = ""
                Txt_NiMax.Text = ""
                Txt_NiMin.Focus()
            End If
            ' A Txt_CrMin above 2.50 likewise gets through to the Min factor chain, and that
            ' chain's Else rejects it.
            If CDbl(Txt_CrMin.Text) < 0.01 Or CDbl(Txt_CrMax.Text) > 2.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 2,50% respectivamente!")
                Txt_CrMin.Text = ""
                Txt_CrMax.Text = ""
                Txt_CrMin.Focus()
            End If
            ' From Mo onward the minimum may be 0, because these checks use < 0.0 instead of <
            ' 0.01.
            If CDbl(Txt_MoMin.Text) < 0.0 Or CDbl(Txt_MoMax.Text) > 0.55 Then
                ' The message names only the maximum, which matches a minimum side that rejects
                ' nothing but negative numbers. A Txt_MoMin above 0.55 is not caught here and is
                ' rejected in the Min factor chain instead.
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) Máxima não devem ultrapassar o limite de 0,55%!")
                Txt_MoMin.Text = ""
                Txt_MoMax.Text = ""
                Txt_MoMin.Focus()
            End If
            ' A Cu minimum of 0 is accepted and gives a Min factor of exactly 1. A Txt_CuMin above
            ' 0.55 passes here and reaches the Min Cu factor's Else.
            If CDbl(Txt_CuMin.Text) < 0.0 Or CDbl(Txt_CuMax.Text) > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) Máxima não devem ultrapassar o limite de 0,55%!")
                Txt_CuMin.Text = ""
                Txt_CuMax.Text = ""
                Txt_CuMin.Focus()
            End If
            ' The V minimum has no upper test, and the Min V factor accepts values up to 2.0. A
            ' Txt_VMin of 0.30 with a Max of 0.20 is therefore computed without complaint: fmvMin
            ' = 1 + 1.73 × 0.30 = 1.519.
            If CDbl(Txt_VMin.Text) < 0.0 Or CDbl(Txt_VMax.Text) > 0.2 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) Máxima não devem ultrapassar o limite de 0,20%!")
                Txt_VMin.Text = ""
                Txt_VMax.Text = ""
                Txt_VMin.Focus()
            End If
            ' A Txt_ZrMin above 0.25 passes here and is turned away by the Min Zr factor's Else.
            If CDbl(Txt_ZrMin.Text) < 0.0 Or CDbl(Txt_ZrMax.Text) > 0.25 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) Máxima não devem ultrapassar o limite de 0,25%!")
                Txt_ZrMin.Text = ""
                Txt_ZrMax.Text = ""
                Txt_ZrMin.Focus()
            End If

            ' Nominal carbon must lie between 0.01 and 0.90, as the message says.
            If CDbl(txt_C.Text) < 0.01 Or CDbl(txt_C.Text) > 0.9 Then
                ' No check compares a nominal value with its own Min or Max box. A nominal carbon
                ' of 0.50 with a Min of 0.60 therefore passes both this check and the pair check
                ' above.
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C) não deve ultrapassar o limite de 0,01% á 0,90%!")
                txt_C.Text = ""
                txt_C.Focus()
            End If
            ' The accepted span for txt_Si, 0.01 to 2.00, is exactly the span of the linear Si
            ' factor below. Any value kept here gives a factor between 1.007 and 2.400.
            If CDbl(txt_Si.Text) < 0.01 Or CDbl(txt_Si.Text) > 2.0 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, A porcentagem de Silicio(Si) não deve ultrapassar o limite de 0,01% á 2,00%!")
                txt_Si.Text = ""
                txt_Si.Focus()
            End If
            ' The span 0.01 to 1.95 is the same as the two pieces of the txt_Mg factor below, so
            ' every accepted value falls into one of them.
            If CDbl(txt_Mg.Text) < 0.01 Or CDbl(txt_Mg.Text) > 1.95 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mn) não deve ultrapassar o limite de 0,01% á 1,95%!")
                txt_Mg.Text = ""
                txt_Mg.Focus()
            End If
            ' The span 0.01 to 3.50 covers both Ni pieces below: the straight line up to 1.50 and
            ' the cubic above it.
            If CDbl(txt_Ni.Text) < 0.01 Or CDbl(txt_Ni.Text) > 3.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni) não deve ser nula ou ultrapassar o limite de 3,50%!")
                txt_Ni.Text = ""
                txt_Ni.Focus()
            End If
            ' Cr must be at least 0.01, so a nominal composition with no Cr is rejected here, even
            ' though the Cr factor itself would be 1 at zero.
            If CDbl(txt_Cr.Text) < 0.01 Or CDbl(txt_Cr.Text) > 2.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr) não deve ultrapassar o limite de 2,50%!")
                txt_Cr.Text = ""
                txt_Cr.Focus()
            End If
            ' Unlike the Mo minimum, nominal Mo must be at least 0.01.
            If CDbl(txt_Mo.Text) < 0.01 Or CDbl(txt_Mo.Text) > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) não deve ultrapassar o limite de 0,55% !")
                txt_Mo.Text = ""
                txt_Mo.Focus()
            End If
            ' Cu, V and Zr have only an upper bound, so a nominal content of 0 is accepted and
            ' gives a factor of 1.
            If CDbl(txt_Cu.Text) > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) não deve ultrapassar o limite de 0,55%!")
                txt_Cu.Text = ""
                txt_Cu.Focus()
            End If
            If CDbl(txt_V.Text) > 0.2 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) não deve ultrapassar o limite de 0,20%!")
                txt_V.Text = ""
                txt_V.Focus()
            End If
            If CDbl(txt_Zr.Text) > 0.25 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) não deve ultrapassar o limite de 0,25%!")
                txt_Zr.Text = ""
                txt_Zr.Focus()
            End If

            ' Every range check above clears the box it rejects. This second blank test is what
            ' turns a rejected value into the "campos em branco" branch, instead of letting a
            ' calculation run on it. It also means that one bad element stops every nominal result
            ' for this click.
            If txt_C.Text <> "" And txt_Si.Text <> "" And txt_Mg.Text <> "" And txt_Ni.Text <> "" And txt_Cr.Text <> "" And txt_Mo.Text <> "" And txt_Cu.Text <> "" And txt_V.Text <> "" And txt_Zr.Text <> "" Then

                'origem coeficientes Padronizado
                perc = txt_C.Text
                ' Each box's text is assigned directly to a per* member and converted implicitly.
                ' The numeric test at the top has already confirmed that each text parses. These
                ' members are declared outside this handler, so they keep this click's nominal
                ' values after it returns.
                persi = txt_Si.Text
                permg = txt_Mg.Text
                perni = txt_Ni.Text
                percr = txt_Cr.Text
                permo = txt_Mo.Text
                percu = txt_Cu.Text
                perv = txt_V.Text
                perzr = txt_Zr.Text

                ' The carbon factor comes in five pieces, and they meet within about 0.001 at each
                ' boundary. At 0.39 the pieces give 0.2106 and 0.2117, at 0.55 they give 0.2517
                ' and 0.2509, at 0.65 they give 0.2731 and 0.2730, and at 0.75 they give 0.2930
                ' and 0.2928. Example: 0.40 carbon gives 0.171 + 0.0004 + 0.0424 = 0.2138.
                If perc <= 0.39 Then
                    ' At the top of this piece, 0.39 gives 0.2106. At the lowest accepted carbon,
                    ' 0.01, the factor is 0.0054.
                    fmc = perc * 0.54
                    ' The raw value written here is replaced straight away by the N3 text on the
                    ' next line, so only the three-decimal form stays visible. The same two-step
                    ' write is repeated for every factor below.
                    txt_fmC.Text = fmc
                    ' N3 shows three decimals with the current culture's separators. For example
                    ' 0.2138 shows as 0.214, or as 0,214 where the decimal sign is a comma.
                    txt_fmC.Text = String.Format("{0:N3}", fmc)
                ElseIf perc > 0.39 And perc <= 0.55 Then
                    ' Example: 0.50 carbon gives 0.171 + 0.0005 + 0.06625 ≈ 0.2378, which shows as
                    ' 0.238.
                    fmc = 0.171 + 0.001 * perc + 0.265 * (perc * perc)
                    txt_fmC.Text = fmc
                    txt_fmC.Text = String.Format("{0:N3}", fmc)
                ElseIf perc > 0.55 And perc <= 0.65 Then
                    ' Example: 0.60 gives 0.115 + 0.1608 − 0.01368 ≈ 0.2621.
                    fmc = 0.115 + 0.268 * perc - 0.038 * (perc * perc)
                    txt_fmC.Text = fmc
                    txt_fmC.Text = String.Format("{0:N3}", fmc)
                ElseIf perc > 0.65 And perc <= 0.75 Then
                    ' Example: 0.70 gives 0.143 + 0.14 = 0.283.
                    fmc = 0.143 + 0.2 * perc
                    txt_fmC.Text = fmc
                    txt_fmC.Text = String.Format("{0:N3}", fmc)
                ElseIf perc > 0.75 And perc <= 0.9 Then
                    ' Example: 0.80 gives 0.062 + 0.3272 − 0.0864 = 0.3028. At 0.90, the top of
                    ' the accepted range, it gives 0.062 + 0.3681 − 0.10935 ≈ 0.3208.
                    fmc = 0.062 + 0.409 * perc - 0.135 * (perc * perc)
                    txt_fmC.Text = fmc
                    txt_fmC.Text = String.Format("{0:N3}", fmc)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C) não deve ultrapassar o limite de 0,01% á 0,90%!")
                    txt_C.Text = ""
                    txt_C.Focus()
                End If

                ' Two straight lines that meet at 1.20: 3.3333 × 1.20 + 1.0 = 4.99996 and 5.1 ×
                ' 1.20 − 1.12 = 5.000. Example: 0.50 gives 2.667.
                If permg <= 1.20 Then
                    ' Example: 0.80 gives 2.66664 + 1 ≈ 3.667. The lowest accepted value, 0.01,
                    ' gives about 1.033.
                    fmmg = 3.3333 * permg + 1.0
                    txt_fmMg.Text = fmmg
                    txt_fmMg.Text = String.Format("{0:N3}", fmmg)
                ElseIf permg > 1.20 And permg <= 1.95 Then
                    ' Example: 1.50 gives 7.65 − 1.12 = 6.530. The top value, 1.95, gives 8.825,
                    ' the largest factor any single element can reach here.
                    fmmg = 5.1 * permg - 1.12
                    txt_fmMg.Text = fmmg
                    txt_fmMg.Text = String.Format("{0:N3}", fmmg)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mg) não deve ultrapassar o limite de 0,01% á 1,95%!")
                    txt_Mg.Text = ""
                    txt_Mg.Focus()
                End If

                ' This factor is linear up to 2.00, the same limit as the range check. Example:
                ' 0.25 gives 1.175.
                If persi <= 2.00000 Then
                    ' At the ends of the range, 0.01 gives 1.007 and 2.00 gives 2.400.
                    fmsi = 1.0 + 0.7 * persi

                    txt_fmSi.Text = fmsi
                    txt_fmSi.Text = String.Format("{0:N3}", fmsi)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Silicio(Si) não deve ultrapassar o limite de 0,01% á 2,00%!")
                    txt_Si.Text = ""
                    txt_Si.Focus()
                End If

                ' Linear up to 1.50, then cubic. At 1.50 the line gives 1.5445 and the cubic gives
                ' 1.5424. Example: 3.00 gives 0.3211 + 4.3503 − 5.5071 + 3.3831 ≈ 2.547.
                If perni <= 1.50 Then
                    ' Example: 1.00 gives 1.363. The line reaches 1.5445 at 1.50, where the cubic
                    ' takes over.
                    fmni = 1.0 + 0.363 * perni
                    txt_fmNi.Text = fmni
                    txt_fmNi.Text = String.Format("{0:N3}", fmni)
                ElseIf 1.50 < perni And perni <= 3.50 Then
                    ' Example: 2.00 gives 0.3211 + 2.9002 − 2.4476 + 1.0024 ≈ 1.776. The top
                    ' value, 3.50, gives about 3.273.
                    fmni = 0.3211 + 1.4501 * perni - 0.6119 * (perni * perni) + 0.1253 * (perni * perni * perni)
                    txt_fmNi.Text = fmni
                    txt_fmNi.Text = String.Format("{0:N3}", fmni)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni) não deve ultrapassar o limite de 0,001 á 3,50%!")
                    txt_Ni.Text = ""
                    txt_Ni.Focus()
                End If

                ' Example: 1.00 gives 1 + 2.16 = 3.160.
                If percr <= 2.50 Then
                    ' The top value, 2.50, gives 6.400. The lowest accepted value, 0.01, gives
                    ' 1.0216.
                    fmcr = 1 + 2.16 * percr
                    txt_fmCr.Text = fmcr
                    txt_fmCr.Text = String.Format("{0:N3}", fmcr)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr) não deve ultrapassar o limite de 0,01 á 2,50%!")
                    txt_Cr.Text = ""
                    txt_Cr.Focus()
                End If

                ' Example: 0.20 gives 1 + 0.60 = 1.600.
                If permo <= 0.55 Then
                    ' The top value, 0.55, gives 2.650.
                    fmmo = 1 + 3 * permo
                    txt_fmMo.Text = fmmo
                    txt_fmMo.Text = String.Format("{0:N3}", fmmo)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) não deve ultrapassar o limite de 0,55% !")
                    txt_Mo.Text = ""
                    txt_Mo.Focus()
                End If

                ' Example: 0.20 gives 1.073.
                If percu <= 0.55 Then
                    ' The top value, 0.55, gives about 1.201, and zero gives exactly 1.
                    fmcu = 1.0 + 0.365 * percu
                    txt_fmCu.Text = fmcu
                    txt_fmCu.Text = String.Format("{0:N3}", fmcu)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) não deve ultrapassar o limite de 0,55%!")
                    txt_Cu.Text = ""
                    txt_Cu.Focus()
                End If

                ' Nominal V above 0.20 never reaches this point. The check above clears txt_V, and
                ' the blank test at the start of the block sends the pass to its Else. Example:
                ' 0.10 gives 1.173.
                If perv <= 2.0 Then
                    ' The accepted maximum, 0.20, gives 1.346.
                    fmv = 1.0 + 1.73 * perv
                    txt_fmV.Text = fmv
                    txt_fmV.Text = String.Format("{0:N3}", fmv)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) não deve ultrapassar o limite de 0,20%!")
                    txt_V.Text = ""
                    txt_V.Focus()
                End If

                ' Example: 0.10 gives 1.250.
                If perzr <= 0.25 Then
                    ' The top value, 0.25, gives 1.625.
                    fmzr = 1.0 + 2.5 * perzr

                    txt_fmZr.Text = fmzr
                    txt_fmZr.Text = String.Format("{0:N3}", fmzr)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) não deve ultrapassar o limite de 0,25%!")
                    txt_Zr.Text = ""
                    txt_Zr.Focus()
                End If

                ' Each factor other than carbon is 1 at zero content, so with no alloying pol
                ' equals fmc. Example with 0.40 carbon, 0.50 in txt_Mg and 0.25 Si, with the other
                ' elements taken at zero: 0.2138 × 2.667 × 1.175 ≈ 0.670.
                pol = fmc * fmmg * fmsi * fmni * fmcr * fmmo * fmcu * fmv * fmzr
                ' 1 mm is 0.03937 in, so this converts pol to millimetres: 0.670 / 0.03937 ≈
                ' 17.02.
                mm = pol / 0.03937
                ' Because 25.4 × 0.03937 = 0.999998, FT equals pol / fmc to within 0.001 %. FT is
                ' therefore the product of the eight factors other than carbon, and it does not
                ' depend on the carbon factor itself. Example: 17.02 / (0.2138 × 25.4) ≈ 3.13,
                ' which is 2.667 × 1.175. FT only chooses the FB band below. The carbon tests
                ' inside each band then choose between a curve value and 1.
                FT = mm / (fmc * 25.4)


                ' FB is read from nine fifth-degree curves in carbon, told apart here by their
                ' leading constants: 13.121, 10.318, 10.542, 9.034, 8.0941, 9.0484, 6.9212, 7.24
                ' and 7.116. Each curve only applies up to its own carbon limit: 0.85, 0.81, 0.77,
                ' 0.73, 0.67, 0.63, 0.59, 0.55 and 0.53. Above that limit the curve counts as 1. A
                ' single curve is used in these FT bands: up to 5.5, 6.5–7.5, 8.5–9.5, 10.5–11.5,
                ' 12.5–13.5, 14.5–15.5, 17.5–18.5, 21.5–22.5, and from 25.5 up. The bands in
                ' between average the two neighbouring curves. The carbon tests re-read txt_C with
                ' CDbl, while the curves use perc; both come from the same box.
                If FT <= 5.5 And CDbl(txt_C.Text) <= 0.85 Then
                    ' At 0.40 carbon this curve gives 13.121 − 40.464 + 61.402 − 46.714 + 17.283 −
                    ' 2.483 ≈ 2.15. So the running example with FT ≈ 3.13 ends with FB ≈ 2.15.
                    FB = 13.121 - 101.16 * perc + 383.76 * (perc * perc) - 729.9 * (perc * perc * perc) + 675.13 * (perc * perc * perc * perc) - 242.44 * (perc * perc * perc * perc * perc)
                ElseIf FT <= 5 And CDbl(txt_C.Text) > 0.85 Then
                    ' Carbon above 0.85 gives FB = 1 here only for FT up to 5. For FT between 5
                    ' and 5.5 with such carbon, no band test matches. The last ElseIf of the
                    ' chain, which catches carbon above 0.53, then also sets FB to 1, so the
                    ' result is the same.
                    FB = 1
                ElseIf FT > 5.5 And FT < 6.5 Then
                    ' In a transition band, each curve is tested against its own carbon limit. At
                    ' 0.83 carbon the 13.121 curve still applies, while the 10.318 curve is past
                    ' its 0.81 limit and enters the average as 1.
                    If CDbl(txt_C.Text) <= 0.85 Then
                        ' The curve expression is evaluated in Double and converted to Decimal
                        ' when it is stored in this local. The band average below is therefore
                        ' done in Decimal.
                        faixa1Curva1 = 13.121 - 101.16 * perc + 383.76 * (perc * perc) - 729.9 * (perc * perc * perc) + 675.13 * (perc * perc * perc * perc) - 242.44 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.85 Then
                        faixa1Curva1 = 1
                    End If
                    ' The second curve of this band switches to 1 above 0.81 carbon, four
                    ' hundredths below the first curve's limit.
                    If CDbl(txt_C.Text) <= 0.81 Then
                        faixa1Curva2 = 10.318 - 70.135 * perc + 248.92 * (perc * perc) - 454.75 * (perc * perc * perc) + 411.2 * (perc * perc * perc * perc) - 146.47 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.81 Then
                        faixa1Curva2 = 1
                    End If
                    ' Averaging in a transition band. Example at 0.40 carbon and FT = 6.0: the
                    ' first curve gives 2.146 and the 10.318 curve gives 2.014, so FB = (2.146 +
                    ' 2.014) / 2 ≈ 2.08. A curve whose carbon limit is exceeded enters the average
                    ' as 1.
                    FB = (faixa1Curva1 + faixa1Curva2) / 2
                ElseIf FT >= 6.5 And FT < 7.5 And CDbl(txt_C.Text) <= 0.81 Then
                    ' At 0.40 carbon this band gives FB ≈ 10.318 − 28.054 + 39.827 − 29.104 +
                    ' 10.527 − 1.500 ≈ 2.014.
                    FB = 10.318 - 70.135 * perc + 248.92 * (perc * perc) - 454.75 * (perc * perc * perc) + 411.2 * (perc * perc * perc * perc) - 146.47 * (perc * perc * perc * perc * perc)
                ElseIf FT > 6.5 And FT < 8.5 And CDbl(txt_C.Text) > 0.81 Then
                    ' For carbon above 0.81, any FT strictly between 6.5 and 8.5 stops here with
                    ' FB = 1, which covers this single band and the transition band after it. An
                    ' FT of exactly 6.5 with such carbon misses this test and reaches the final
                    ' ElseIf, which gives 1 as well.
                    FB = 1
                ElseIf FT >= 7.5 And FT < 8.5 Then
                    ' This is the transition band between the 10.318 and 10.542 curves. At 0.40
                    ' carbon and FT = 8.0, FB = (2.014 + 1.899) / 2 ≈ 1.957.
                    If CDbl(txt_C.Text) <= 0.81 Then
                        faixa2Curva2 = 10.318 - 70.135 * perc + 248.92 * (perc * perc) - 454.75 * (perc * perc * perc) + 411.2 * (perc * perc * perc * perc) - 146.47 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.77 Then
                        faixa2Curva2 = 1
                    End If
                    ' The 10.542 curve has the carbon limit 0.77.
                    If CDbl(txt_C.Text) <= 0.77 Then
                        ' At 0.40 carbon the 10.542 curve gives 10.542 − 32.252 + 51.258 − 41.793
                        ' + 16.781 − 2.637 ≈ 1.899.
                        faixa2Curva3 = 10.542 - 80.631 * perc + 320.36 * (perc * perc) - 653.01 * (perc * perc * perc) + 655.52 * (perc * perc * perc * perc) - 257.51 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.77 Then
                        faixa2Curva3 = 1
                    End If
                    ' The mean is formed from two Decimal locals, so the value assigned to FB in
                    ' every transition band is a Decimal expression. The single-curve branches
                    ' assign a Double expression.
                    FB = (faixa2Curva2 + faixa2Curva3) / 2
                ElseIf FT >= 8.5 And FT < 9.5 And CDbl(txt_C.Text) <= 0.77 Then
                    ' In this single 10.542 band, 0.40 carbon gives FB ≈ 1.899.
                    FB = 10.542 - 80.631 * perc + 320.36 * (perc * perc) - 653.01 * (perc * perc * perc) + 655.52 * (perc * perc * perc * perc) - 257.51 * (perc * perc * perc * perc * perc)
                ElseIf FT > 8.5 And FT < 9.5 And CDbl(txt_C.Text) > 0.77 Then
                    ' Carbon above 0.77 gives 1 in this band. An FT of exactly 8.5 with such
                    ' carbon misses the strict test here and reaches the final ElseIf, which also
                    ' gives 1.
                    FB = 1
                ElseIf FT >= 9.5 And FT < 10.5 Then
                    ' This band averages the 10.542 curve and the 9.034 curve. At 0.40 carbon that
                    ' is (1.899 + 1.793) / 2 ≈ 1.846.
                    If CDbl(txt_C.Text) <= 0.77 Then
                        faixa3Curva3 = 10.542 - 80.631 * perc + 320.36 * (perc * perc) - 653.01 * (perc * perc * perc) + 655.52 * (perc * perc * perc * perc) - 257.51 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.77 Then
                        faixa3Curva3 = 1
                    End If
                    If CDbl(txt_C.Text) <= 0.73 Then
                        ' At 0.40 carbon the 9.034 curve gives 9.034 − 25.952 + 40.467 − 32.994 +
                        ' 13.372 − 2.135 ≈ 1.793.
                        faixa3Curva4 = 9.034 - 64.879 * perc + 252.92 * (perc * perc) - 515.53 * (perc * perc * perc) + 522.33 * (perc * perc * perc * perc) - 208.46 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.73 Then
                        faixa3Curva4 = 1
                    End If
                    FB = (faixa3Curva3 + faixa3Curva4) / 2
                ElseIf FT >= 10.5 And FT < 11.5 And CDbl(txt_C.Text) <= 0.73 Then
                    ' In this single 9.034 band, 0.40 carbon gives FB ≈ 1.793.
                    FB = 9.034 - 64.879 * perc + 252.92 * (perc * perc) - 515.53 * (perc * perc * perc) + 522.33 * (perc * perc * perc * perc) - 208.46 * (perc * perc * perc * perc * perc)
                ElseIf FT >= 10.5 And FT < 11.5 And CDbl(txt_C.Text) > 0.73 Then
                    ' From this band on, the branch for carbon past the limit uses the same FT
                    ' bounds as the curve branch, with >= at the lower end. Every FT inside the
                    ' band is therefore covered for any carbon.
                    FB = 1
                ElseIf FT >= 11.5 And FT < 12.5 Then
                    If CDbl(txt_C.Text) <= 0.73 Then
                        faixa4Curva4 = 9.034 - 64.879 * perc + 252.92 * (perc * perc) - 515.53 * (perc * perc * perc) + 522.33 * (perc * perc * perc * perc) - 208.46 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.73 Then
                        faixa4Curva4 = 1
                    End If
                    If CDbl(txt_C.Text) <= 0.67 Then
                        ' At 0.40 carbon the 8.0941 curve gives about 1.674. Its carbon limit is
                        ' 0.67.
                        faixa4Curva5 = 8.0941 - 55.906 * perc + 219.38 * (perc * perc) - 466.23 * (perc * perc * perc) + 504.97 * (perc * perc * perc * perc) - 219.45 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.67 Then
                        faixa4Curva5 = 1
                    End If
                    ' At 0.40 carbon: (1.793 + 1.674) / 2 ≈ 1.734.
                    FB = (faixa4Curva4 + faixa4Curva5) / 2
                ElseIf FT >= 12.5 And FT < 13.5 And CDbl(txt_C.Text) <= 0.67 Then
                    ' In this single 8.0941 band, 0.40 carbon gives FB ≈ 1.674.
                    FB = 8.0941 - 55.906 * perc + 219.38 * (perc * perc) - 466.23 * (perc * perc * perc) + 504.97 * (perc * perc * perc * perc) - 219.45 * (perc * perc * perc * perc * perc)
                ElseIf FT >= 12.5 And FT < 13.5 And CDbl(txt_C.Text) > 0.67 Then
                    FB = 1
                ElseIf FT >= 13.5 And FT < 14.5 Then
                    If CDbl(txt_C.Text) <= 0.67 Then
                        faixa5Curva5 = 8.0941 - 55.906 * perc + 219.38 * (perc * perc) - 466.23 * (perc * perc * perc) + 504.97 * (perc * perc * perc * perc) - 219.45 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.67 Then
                        faixa5Curva5 = 1
                    End If
                    If CDbl(txt_C.Text) <= 0.63 Then
                        ' At 0.40 carbon the 9.0484 curve gives 9.048 − 30.975 + 58.050 − 57.327 +
                        ' 28.209 − 5.453 ≈ 1.552.
                        faixa5Curva6 = 9.0484 - 77.438 * perc + 362.81 * (perc * perc) - 895.73 * (perc * perc * perc) + 1101.9 * (perc * perc * perc * perc) - 532.49 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.63 Then
                        faixa5Curva6 = 1
                    End If
                    ' At 0.40 carbon: (1.674 + 1.552) / 2 ≈ 1.613.
                    FB = (faixa5Curva5 + faixa5Curva6) / 2
                ElseIf FT >= 14.5 And FT < 15.5 And CDbl(txt_C.Text) <= 0.63 Then
                    ' In this single 9.0484 band, 0.40 carbon gives FB ≈ 1.552.
                    FB = 9.0484 - 77.438 * perc + 362.81 * (perc * perc) - 895.73 * (perc * perc * perc) + 1101.9 * (perc * perc * perc * perc) - 532.49 * (perc * perc * perc * perc * perc)
                ElseIf FT >= 14.5 And FT < 15.5 And CDbl(txt_C.Text) > 0.63 Then
                    FB = 1
                ElseIf FT >= 15.5 And FT < 17.5 Then
                    ' This transition band runs from 15.5 to 17.5, two units wide, whereas the
                    ' bands before it were one unit wide.
                    If CDbl(txt_C.Text) <= 0.63 Then
                        faixa6Curva6 = 9.0484 - 77.438 * perc + 362.81 * (perc * perc) - 895.73 * (perc * perc * perc) + 1101.9 * (perc * perc * perc * perc) - 532.49 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.63 Then
                        faixa6Curva6 = 1
                    End If
                    If CDbl(txt_C.Text) <= 0.59 Then
                        ' At 0.40 carbon the 6.9212 curve gives about 1.458. Its carbon limit is
                        ' 0.59.
                        faixa6Curva7 = 6.9212 - 48.238 * perc + 207.29 * (perc * perc) - 507.17 * (perc * perc * perc) + 644.04 * (perc * perc * perc * perc) - 328.39 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.59 Then
                        faixa6Curva7 = 1
                    End If
                    ' At 0.40 carbon: (1.552 + 1.458) / 2 ≈ 1.505.
                    FB = (faixa6Curva6 + faixa6Curva7) / 2
                ElseIf FT >= 17.5 And FT < 18.5 And CDbl(txt_C.Text) <= 0.59 Then
                    ' In this single 6.9212 band, 0.40 carbon gives FB ≈ 1.458.
                    FB = 6.9212 - 48.238 * perc + 207.29 * (perc * perc) - 507.17 * (perc * perc * perc) + 644.04 * (perc * perc * perc * perc) - 328.39 * (perc * perc * perc * perc * perc)
                ElseIf FT >= 17.5 And FT < 18.5 And CDbl(txt_C.Text) > 0.59 Then
                    FB = 1
                ElseIf FT >= 18.5 And FT < 21.5 Then
                    ' This band spans three units of FT, from 18.5 to 21.5. The 7.24 curve that
                    ' joins here has the limit 0.55.
                    If CDbl(txt_C.Text) <= 0.59 Then
                        faixa7Curva7 = 6.9212 - 48.238 * perc + 207.29 * (perc * perc) - 507.17 * (perc * perc * perc) + 644.04 * (perc * perc * perc * perc) - 328.39 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.59 Then
                        faixa7Curva7 = 1
                    End If
                    If CDbl(txt_C.Text) <= 0.55 Then
                        ' At 0.40 carbon the 7.24 curve gives 7.24 − 22.134 + 40.726 − 41.941 +
                        ' 22.206 − 4.706 ≈ 1.392.
                        faixa7Curva8 = 7.24 - 55.334 * perc + 254.54 * (perc * perc) - 655.33 * (perc * perc * perc) + 867.43 * (perc * perc * perc * perc) - 459.59 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.55 Then
                        faixa7Curva8 = 1
                    End If
                    ' At 0.40 carbon: (1.458 + 1.392) / 2 ≈ 1.425.
                    FB = (faixa7Curva7 + faixa7Curva8) / 2
                ElseIf FT >= 21.5 And FT < 22.5 And CDbl(txt_C.Text) <= 0.55 Then
                    ' In this single 7.24 band, 0.40 carbon gives FB ≈ 1.392.
                    FB = 7.24 - 55.334 * perc + 254.54 * (perc * perc) - 655.33 * (perc * perc * perc) + 867.43 * (perc * perc * perc * perc) - 459.59 * (perc * perc * perc * perc * perc)
                ElseIf FT >= 21.5 And FT < 22.5 And CDbl(txt_C.Text) > 0.55 Then
                    FB = 1
                ElseIf FT >= 22.5 And FT < 25.5 Then
                    If CDbl(txt_C.Text) <= 0.55 Then
                        ' This is the last transition band, 22.5 to 25.5, between the 7.24 curve
                        ' and the 7.116 curve.
                        faixa8Curva8 = 7.24 - 55.334 * perc + 254.54 * (perc * perc) - 655.33 * (perc * perc * perc) + 867.43 * (perc * perc * perc * perc) - 459.59 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.55 Then
                        faixa8Curva8 = 1
                    End If
                    If CDbl(txt_C.Text) <= 0.53 Then
                        ' At 0.40 carbon the 7.116 curve gives 7.116 − 22.632 + 43.779 − 47.361 +
                        ' 26.150 − 5.729 ≈ 1.324.
                        faixa8Curva9 = 7.116 - 56.58 * perc + 273.62 * (perc * perc) - 740.01 * (perc * perc * perc) + 1021.5 * (perc * perc * perc * perc) - 559.45 * (perc * perc * perc * perc * perc)
                    ElseIf CDbl(txt_C.Text) > 0.53 Then
                        faixa8Curva9 = 1
                    End If
                    ' At 0.40 carbon: (1.392 + 1.324) / 2 ≈ 1.358.
                    FB = (faixa8Curva8 + faixa8Curva9) / 2
                ElseIf FT >= 25.5 And CDbl(txt_C.Text) <= 0.53 Then
                    ' Above 25.5 the last curve has no upper end. At 0.40 carbon the nine curves
                    ' fall steadily from 2.146 to 1.324, so a larger FT gives a smaller FB at the
                    ' same carbon.
                    FB = 7.116 - 56.58 * perc + 273.62 * (perc * perc) - 740.01 * (perc * perc * perc) + 1021.5 * (perc * perc * perc * perc) - 559.45 * (perc * perc * perc * perc * perc)
                ElseIf CDbl(txt_C.Text) > 0.53 Then
                    ' With carbon at or below 0.53, every positive FT meets an earlier branch.
                    ' This last test therefore catches only carbon above 0.53 whose FT missed each
                    ' band's own test, such as an exact band edge left out by a strict comparison.
                    ' Together with the earlier branches, this means FB is assigned on every run
                    ' of the chain.
                    FB = 1
                End If

                Txt_fmBo.Text = FB
                ' FB is shown with two decimals, for example 2.15.
                Txt_fmBo.Text = String.Format("{0:N2}", FB)

                ' Diameter with the FB factor applied. In the example, 17.02 × 2.146 ≈ 36.51 mm
                ' and 0.670 × 2.146 ≈ 1.44 in.
                DIbmm = mm * FB
                ' Both diameters are scaled by the same FB, so txt_mm equals txt_pol / 0.03937
                ' apart from the two-decimal rounding of each box.
                DIbpol = pol * FB
                txt_pol.Text = DIbpol
                txt_pol.Text = String.Format("{0:N2}", DIbpol)
                ' txt_mm and txt_inicial must be written before the curve steps below, because
                ' those steps read their inputs back from these boxes.
                txt_mm.Text = DIbmm
                txt_mm.Text = String.Format("{0:N2}", DIbmm)

                '-------------------------------------------------------------------------------------
                'origem para Microestrutura inicial de equilíbrio (Picos 0)

                If txt_C.Text <> "" And txt_Si.Text <> "" And txt_Mg.Text <> "" And txt_Ni.Text <> "" And txt_Cr.Text <> "" And txt_Mo.Text <> "" And txt_Cu.Text <> "" And txt_V.Text <> "" And txt_Zr.Text <> "" Then

                    'origem coeficientes Padronizado
                    perc = txt_C.Text
                    persi = txt_Si.Text
                    permg = txt_Mg.Text
                    perni = txt_Ni.Text
                    percr = txt_Cr.Text
                    permo = txt_Mo.Text
                    percu = txt_Cu.Text
                    perv = txt_V.Text
                    perzr = txt_Zr.Text

                    ' Point 0 comes from carbon alone through a fifth-degree fit. Example: 0.40
                    ' carbon gives 33.087 + 20.289 + 5.386 − 0.173 − 2.740 + 0.446 ≈ 56.295. mart
                    ' is a second fit in carbon that is shown in txt_mart. The points below divide
                    ' inicial, not mart.
                    inicial = 33.087 + 50.723 * perc + 33.662 * (perc * perc) - 2.7048 * (perc * perc * perc) - 107.02 * (perc * perc * perc * perc) + 43.523 * (perc * perc * perc * perc * perc)
                    ' At 0.40 carbon, mart gives 21.93 + 10.861 + 36.302 − 45.899 + 24.541 − 5.030
                    ' ≈ 42.705.
                    mart = 21.93 + 27.153 * perc + 226.89 * (perc * perc) - 717.17 * (perc * perc * perc) + 958.62 * (perc * perc * perc * perc) - 491.25 * (perc * perc * perc * perc * perc)
                    ' As with the factors, the raw value is replaced by its N3 text. That N3 text
                    ' is what ft00 reads back below.
                    txt_inicial.Text = inicial
                    txt_inicial.Text = String.Format("{0:N3}", inicial)
                    txt_mart.Text = mart
                    txt_mart.Text = String.Format("{0:N3}", mart)
                Else
                    txt_inicial.Text = ""
                    txt_mart.Text = ""
                End If


                ' ft88 is read back from the N2 text of DIbmm, not from DIbmm itself. The curve
                ' therefore uses the diameter rounded to two decimals (36.51 in the running
                ' example), parsed with the current culture. Comparisons such as txt_mm.Text <= 65
                ' convert the text to Double before comparing. So txt_mm must already hold the new
                ' diameter when this line runs.
                ft88 = txt_mm.Text
                ' ft00 likewise takes the N3 text of inicial, 56.295 in the example.
                ft00 = txt_inicial.Text

                ' txt_00 first receives the unformatted ft00. The same box is rewritten with N3
                ' after the divisors are computed, and both writes come from the same text of
                ' txt_inicial.
                txt_00.Text = ft00

                ' ft1 to ft8 are divisors fitted on DI in millimetres, and each fit only holds up
                ' to a cutoff. Above the cutoff the divisor is 1, so that point equals point 0.
                ' The cutoffs grow with the point index: 65, 77.5, 97.5, 130, 145, 150, 157.5 and
                ' 167.5 mm. Example at 36.51 mm: ft1 = −7.449 + 31.612 − 45.864 + 32.665 − 11.481
                ' + 1.597 ≈ 1.081.
                If txt_mm.Text <= 65 Then
                    ' At 36.51 mm every cutoff holds, so all fourteen divisors come from their
                    ' polynomials. At 100 mm, by contrast, ft1, ft2 and ft3 become 1, so points 1
                    ' to 3 equal point 0.
                    ft1 = -7.4491 + 0.865852 * ft88 - 0.0344068 * (ft88 * ft88) + 0.000671203 * (ft88 * ft88 * ft88) - 6.46154E-06 * (ft88 * ft88 * ft88 * ft88) + 2.46154E-08 * (ft88 * ft88 * ft88 * ft88 * ft88)
                ElseIf txt_mm.Text > 65 Then
                    ' The ElseIf tests the opposite comparison, so ft1 is always set to either the
                    ' polynomial or 1.
                    ft1 = 1
                End If

                If txt_mm.Text <= 77.5 Then
                    ' At 36.51 mm: −0.0786 + 7.0437 − 11.1110 + 7.5686 − 2.4086 + 0.2950 ≈ 1.309.
                    ft2 = -0.0786266 + 0.192924 * ft88 - 0.00833546 * (ft88 * ft88) + 0.000155518 * (ft88 * ft88 * ft88) - 1.35556E-06 * (ft88 * ft88 * ft88 * ft88) + 4.54711E-09 * (ft88 * ft88 * ft88 * ft88 * ft88)
                ElseIf txt_mm.Text > 77.5 Then
                    ft2 = 1
                End If

                If txt_mm.Text <= 97.5 Then
                    ' At 36.51 mm: 17.3759 − 33.4894 + 27.6613 − 11.4851 + 2.3969 − 0.2015 ≈
                    ' 2.258.
                    ft3 = 17.3759 - 0.917265 * ft88 + 0.0207515 * (ft88 * ft88) - 0.000235993 * (ft88 * ft88 * ft88) + 1.34895E-06 * (ft88 * ft88 * ft88 * ft88) - 3.10646E-09 * (ft88 * ft88 * ft88 * ft88 * ft88)
                ElseIf txt_mm.Text > 97.5 Then
                    ft3 = 1
                End If

                If txt_mm.Text <= 130 Then
                    ' At 36.51 mm: 12.401 − 17.112 + 10.233 − 3.016 + 0.436 − 0.025 ≈ 2.917.
                    ft4 = 12.401 - 0.46868 * ft88 + 0.0076767 * (ft88 * ft88) - 6.19712E-05 * (ft88 * ft88 * ft88) + 2.45123E-07 * (ft88 * ft88 * ft88 * ft88) - 3.78588E-10 * (ft88 * ft88 * ft88 * ft88 * ft88)
                ElseIf txt_mm.Text > 130 Then
                    ft4 = 1
                End If

                If txt_mm.Text <= 145.0 Then
                    ' Above 145 mm, ft5 is 1 and point 5 repeats point 0.
                    ft5 = 11.6875 - 0.36703 * ft88 + 0.00494941 * (ft88 * ft88) - 3.23202E-05 * (ft88 * ft88 * ft88) + 1.00462E-07 * (ft88 * ft88 * ft88 * ft88) - 1.15393E-10 * (ft88 * ft88 * ft88 * ft88 * ft88)
                ElseIf txt_mm.Text > 145.0 Then
                    ft5 = 1
                End If

                If txt_mm.Text <= 150.0 Then
                    ' This cutoff, 150 mm, is only 5 mm above the one for ft5, so between 145 and
                    ' 150 mm point 5 already equals point 0 while point 6 is still divided.
                    ft6 = 10.488 - 0.274123 * ft88 + 0.00292721 * (ft88 * ft88) - 1.31351E-05 * (ft88 * ft88 * ft88) + 1.64929E-08 * (ft88 * ft88 * ft88 * ft88) + 2.31368E-11 * (ft88 * ft88 * ft88 * ft88 * ft88)
                ElseIf txt_mm.Text > 150.0 Then
                    ft6 = 1
                End If

                If txt_mm.Text <= 157.5 Then
                    ' Above 157.5 mm, points 1 to 7 all equal point 0.
                    ft7 = 10.227 - 0.238757 * ft88 + 0.00217091 * (ft88 * ft88) - 6.49911E-06 * (ft88 * ft88 * ft88) - 1.02394E-08 * (ft88 * ft88 * ft88 * ft88) + 6.42594E-11 * (ft88 * ft88 * ft88 * ft88 * ft88)
                ElseIf txt_mm.Text > 157.5 Then
                    ft7 = 1
                End If

                If txt_mm.Text <= 167.5 Then
                    ' At 167.5 mm this is the largest cutoff. Above it, points 1 to 8 all equal
                    ' point 0, and only points 9 to 14 are still divided.
                    ft8 = 12.0019 - 0.289503 * ft88 + 0.00321898 * (ft88 * ft88) - 1.87998E-05 * (ft88 * ft88 * ft88) + 5.73608E-08 * (ft88 * ft88 * ft88 * ft88) - 7.29343E-11 * (ft88 * ft88 * ft88 * ft88 * ft88)
                ElseIf txt_mm.Text > 167.5 Then
                    ft8 = 1
                End If

                ' ft9 to ft14 have no cutoff. They are always taken from their polynomials, at any
                ' diameter.
                ft9 = 12.7759 - 0.267261 * ft88 + 0.00240278 * (ft88 * ft88) - 1.00713E-05 * (ft88 * ft88 * ft88) + 1.72914E-08 * (ft88 * ft88 * ft88 * ft88) - 4.94824E-12 * (ft88 * ft88 * ft88 * ft88 * ft88)
                ' The ft9 fit above gives about 12.776 − 9.758 + 3.203 − 0.490 + 0.031 ≈ 5.761 at
                ' 36.51 mm.
                ft10 = 11.4394 - 0.17577 * ft88 + 0.000641712 * (ft88 * ft88) + 5.14585E-06 * (ft88 * ft88 * ft88) - 4.4737E-08 * (ft88 * ft88 * ft88 * ft88) + 9.20061E-11 * (ft88 * ft88 * ft88 * ft88 * ft88)
                ft11 = 10.0009 - 0.099856 * ft88 - 0.000621697 * (ft88 * ft88) + 1.4892E-05 * (ft88 * ft88 * ft88) - 8.07801E-08 * (ft88 * ft88 * ft88 * ft88) + 1.4357E-10 * (ft88 * ft88 * ft88 * ft88 * ft88)
                ft12 = 21.5687 - 0.57096 * ft88 + 0.00707779 * (ft88 * ft88) - 4.71456E-05 * (ft88 * ft88 * ft88) + 1.64959E-07 * (ft88 * ft88 * ft88 * ft88) - 2.39499E-10 * (ft88 * ft88 * ft88 * ft88 * ft88)
                ft13 = 43.7678 - 1.47943 * ft88 + 0.02180008 * (ft88 * ft88) - 0.000164441 * (ft88 * ft88 * ft88) + 6.24269E-07 * (ft88 * ft88 * ft88 * ft88) - 9.47543E-10 * (ft88 * ft88 * ft88 * ft88 * ft88)
                ' At 36.51 mm: 47.031 − 57.138 + 30.133 − 8.126 + 1.104 − 0.060 ≈ 12.94.
                ft14 = 47.0305 - 1.565 * ft88 + 0.0226057 * (ft88 * ft88) - 0.00016697 * (ft88 * ft88 * ft88) + 6.21257E-07 * (ft88 * ft88 * ft88 * ft88) - 9.26214E-10 * (ft88 * ft88 * ft88 * ft88 * ft88)

                ' Point 0 is taken again from the N3 text of inicial, so txt_00 and every divided
                ' point share the same rounded value. Each point n is ft00 / ft n. Example: 56.295
                ' / 1.081 ≈ 52.1 for point 1 at 36.51 mm.
                ft00 = txt_inicial.Text
                ' Nothing between the first read of txt_inicial and this one writes to that box,
                ' so ft00 takes the same value again.
                txt_00.Text = ft00
                txt_00.Text = String.Format("{0:N3}", ft00)
                ''-----------------------------------------------------------------------------
                pj1 = (ft00 / ft1)
                ' As for the factors, the raw quotient is written first and then replaced by its
                ' N3 text. Every point below is written the same way.
                txt_1.Text = pj1
                txt_1.Text = String.Format("{0:N3}", pj1)

                ' In the example: 56.295 / 1.309 ≈ 43.01.
                pj2 = (ft00 / ft2)
                txt_2.Text = pj2
                txt_2.Text = String.Format("{0:N3}", pj2)

                ' In the example: 56.295 / 2.258 ≈ 24.93.
                pj3 = (ft00 / ft3)
                txt_3.Text = pj3
                txt_3.Text = String.Format("{0:N3}", pj3)
                ' In the example: 56.295 / 2.917 ≈ 19.30.
                pj4 = (ft00 / ft4)
                txt_4.Text = pj4
                txt_4.Text = String.Format("{0:N3}", pj4)

                ' When DI exceeds 145 mm, ft5 is 1 and this point equals txt_00.
                pj5 = (ft00 / ft5)
                txt_5.Text = pj5
                txt_5.Text = String.Format("{0:N3}", pj5)

                pj6 = (ft00 / ft6)
                txt_6.Text = pj6
                txt_6.Text = String.Format("{0:N3}", pj6)
                pj7 = (ft00 / ft7)
                txt_7.Text = pj7
                txt_7.Text = String.Format("{0:N3}", pj7)

                pj8 = (ft00 / ft8)
                txt_8.Text = pj8
                txt_8.Text = String.Format("{0:N3}", pj8)
                ' ft9 has no cutoff. In the example, 56.295 / 5.761 ≈ 9.77.
                pj9 = (ft00 / ft9)
                txt_9.Text = pj9
                txt_9.Text = String.Format("{0:N3}", pj9)

                pj10 = (ft00 / ft10)
                txt_10.Text = pj10
                txt_10.Text = String.Format("{0:N3}", pj10)

                pj11 = (ft00 / ft11)
                txt_11.Text = pj11
                txt_11.Text = String.Format("{0:N3}", pj11)
                pj12 = (ft00 / ft12)
                txt_12.Text = pj12
                txt_12.Text = String.Format("{0:N3}", pj12)
                pj13 = (ft00 / ft13)
                txt_13.Text = pj13
                txt_13.Text = String.Format("{0:N3}", pj13)

                ' In the example: 56.295 / 12.94 ≈ 4.35.
                pj14 = (ft00 / ft14)
                txt_14.Text = pj14
                txt_14.Text = String.Format("{0:N3}", pj14)

            Else
                ' This blank branch clears only txt_pol, txt_mm and txt_inicial. The factor boxes,
                ' txt_fmBo and the point boxes keep whatever they showed before.
                MsgBox("Existe campos em branco! Por favor preencher os dados corretamente!")
                txt_C.Focus()
                ' The Min and Max passes do not read txt_pol, txt_mm or txt_inicial, so clearing
                ' these boxes does not change what those passes compute.
                txt_pol.Text = ""
                txt_mm.Text = ""
                txt_inicial.Text = ""
            End If
        End If
        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Origem para Grao 32
        Dim faixa1Curva1Min, faixa1Curva2Min, faixa2Curva2Min, faixa2Curva3Min, faixa3Curva3Min, faixa3Curva4Min, faixa4Curva4Min, faixa4Curva5Min, faixa5Curva5Min, faixa5Curva6Min, faixa6Curva6Min, faixa6Curva7Min, faixa7Curva7Min, faixa7Curva8Min, faixa8Curva8Min, faixa8Curva9Min As Decimal
        ' The Min pass starts whether or not the nominal pass ran. This test for blank or
        ' non-numeric boxes covers the nine Min boxes and the nine Max boxes that its pair checks
        ' read.
        If Not IsNumeric(Txt_Cmin.Text) Or Not IsNumeric(Txt_SiMin.Text) Or Not IsNumeric(Txt_MgMin.Text) Or Not IsNumeric(Txt_NiMin.Text) Or Not IsNumeric(Txt_CrMin.Text) Or Not IsNumeric(Txt_MoMin.Text) Or Not IsNumeric(Txt_CuMin.Text) Or Not IsNumeric(Txt_VMin.Text) Or Not IsNumeric(Txt_ZrMin.Text) Or Not IsNumeric(Txt_CMax.Text) Or Not IsNumeric(Txt_SiMax.Text) Or Not IsNumeric(Txt_MgMax.Text) Or Not IsNumeric(Txt_NiMax.Text) Or Not IsNumeric(Txt_CrMax.Text) Or Not IsNumeric(Txt_MoMax.Text) Or Not IsNumeric(Txt_CuMax.Text) Or Not IsNumeric(Txt_VMax.Text) Or Not IsNumeric(Txt_ZrMax.Text) Then
            ' This message is the same one the nominal pass shows, so a single blank box can bring
            ' it up two or three times in one click. A blank Min box triggers it in the nominal
            ' and Min passes. A blank Max box triggers it in all three. A blank nominal box
            ' triggers it through the nominal test, the Min gate's Else and the Max test.
            MsgBox("Existe campos em branco! Por favor preencher os dados corretamente!")
            Txt_Cmin.Focus()
        Else
            ' The pair checks are repeated so that they also apply when the nominal pass was
            ' skipped for a blank box. A pair already rejected in the nominal pass was cleared
            ' there and stops at the blank test above.
            If CDbl(Txt_Cmin.Text) < 0.01 Or CDbl(Txt_Cmin.Text) > 0.9 Or CDbl(Txt_CMax.Text) > 0.9 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C) Minima e Máxima não devem " & vbCrLf & "                        ultrapassar seus limites de 0,01% á 0,90% respectivamente!")
                Txt_Cmin.Text = ""
                Txt_CMax.Text = ""
                Txt_Cmin.Focus()
            End If
            If CDbl(Txt_SiMin.Text) < 0.01 Or CDbl(Txt_SiMax.Text) > 2.0 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Silicio(Si) Minima e Máxima não devem ultrapassar" & vbCrLf & "                        seus limites de 0,01% á 2,00% respectivamente!")
                Txt_SiMin.Text = ""
                Txt_SiMax.Text = ""
                Txt_SiMin.Focus()
            End If
            If CDbl(Txt_MgMin.Text) < 0.01 Or CDbl(Txt_MgMax.Text) > 1.95 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mg) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 1,95% respectivamente!")
                Txt_MgMin.Text = ""
                Txt_MgMax.Text = ""
                Txt_MgMin.Focus()
            End If
            If CDbl(Txt_NiMin.Text) < 0.01 Or CDbl(Txt_NiMax.Text) > 3.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 3,50% respectivamente!")
                Txt_NiMin.Text = ""
                Txt_NiMax.Text = ""
                Txt_NiMin.Focus()
            End If
            If CDbl(Txt_CrMin.Text) < 0.01 Or CDbl(Txt_CrMax.Text) > 2.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 2,50% respectivamente!")
                Txt_CrMin.Text = ""
                Txt_CrMax.Text = ""
                Txt_CrMin.Focus()
            End If
            If CDbl(Txt_MoMin.Text) < 0.0 Or CDbl(Txt_MoMax.Text) > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) Máxima não devem ultrapassar o limite de 0,55%!")
                Txt_MoMin.Text = ""
                Txt_MoMax.Text = ""
                Txt_MoMin.Focus()
            End If
            If CDbl(Txt_CuMin.Text) < 0.0 Or CDbl(Txt_CuMax.Text) > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) Máxima não devem ultrapassar o limite de 0,55%!")
                Txt_CuMin.Text = ""
                Txt_CuMax.Text = ""
                Txt_CuMin.Focus()
            End If
            If CDbl(Txt_VMin.Text) < 0.0 Or CDbl(Txt_VMax.Text) > 0.2 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) Máxima não devem ultrapassar o limite de 0,20%!")
                Txt_VMin.Text = ""
                Txt_VMax.Text = ""
                Txt_VMin.Focus()
            End If
            If CDbl(Txt_ZrMin.Text) < 0.0 Or CDbl(Txt_ZrMax.Text) > 0.25 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) Máxima não devem ultrapassar o limite de 0,25%!")
                Txt_ZrMin.Text = ""
                Txt_ZrMax.Text = ""
                Txt_ZrMin.Focus()
            End If

            ' This gate tests the nominal boxes and the Min boxes that the pair checks above may
            ' have emptied. Min results are computed only when the nominal composition is also
            ' filled in.
            If txt_C.Text <> "" And txt_Si.Text <> "" And txt_Mg.Text <> "" And txt_Ni.Text <> "" And txt_Cr.Text <> "" And txt_Mo.Text <> "" And txt_Cu.Text <> "" And txt_V.Text <> "" And txt_Zr.Text <> "" And Txt_Cmin.Text <> "" And Txt_SiMin.Text <> "" And Txt_MgMin.Text <> "" And Txt_NiMin.Text <> "" And Txt_CrMin.Text <> "" And Txt_MoMin.Text <> "" And Txt_CuMin.Text <> "" And Txt_VMin.Text <> "" And Txt_ZrMin.Text <> "" Then

                'Origem para os não para Grao 32
                'Minimo
                percMin = Txt_Cmin.Text
                ' The Min values run through the same factor formulas as the nominal pass. The
                ' results stay in the *Min members and nothing is written to the form.
                persiMin = Txt_SiMin.Text
                ' As in the nominal pass, each text is converted implicitly. The numeric test at
                ' the start of this pass guarantees that each Min box parses.
                permgMin = Txt_MgMin.Text
                perniMin = Txt_NiMin.Text
                percrMin = Txt_CrMin.Text
                permoMin = Txt_MoMin.Text
                percuMin = Txt_CuMin.Text
                pervMin = Txt_VMin.Text
                perzrMin = Txt_ZrMin.Text

                ' Example at the lowest accepted carbon, 0.01: fmcMin = 0.01 × 0.54 = 0.0054.
                If percMin <= 0.39 Then
                    fmcMin = percMin * 0.54
                ElseIf percMin > 0.39 And percMin <= 0.55 Then
                    ' These are the same five carbon pieces as in the nominal pass, so a Min
                    ' carbon equal to the nominal one gives the same carbon factor.
                    fmcMin = 0.171 + 0.001 * percMin + 0.265 * (percMin * percMin)
                ElseIf percMin > 0.55 And percMin <= 0.65 Then
                    fmcMin = 0.115 + 0.268 * percMin - 0.038 * (percMin * percMin)
                ElseIf percMin > 0.65 And percMin <= 0.75 Then
                    fmcMin = 0.143 + 0.2 * percMin
                ElseIf percMin > 0.75 And percMin <= 0.9 Then
                    fmcMin = 0.062 + 0.409 * percMin - 0.135 * (percMin * percMin)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C) não deve ultrapassar o limite de 0,01% á 0,90%!")
                    Txt_Cmin.Text = ""
                    Txt_Cmin.Focus()
                End If

                ' Example: a Min of 0.50 gives 2.667, as in the nominal example.
                If permgMin <= 1.20 Then
                    fmmgMin = 3.3333 * permgMin + 1.0
                ElseIf permgMin > 1.20 And permgMin <= 1.95 Then
                    fmmgMin = 5.1 * permgMin - 1.12
                Else
                    ' This branch is reached for a Txt_MgMin above 1.95, which the pair checks
                    ' allow. fmmgMin is then not assigned in this click and keeps whatever value
                    ' it held. Txt_MgMin is cleared, so the blank test before inicialMin fails and
                    ' inicialMin and martMin also keep their earlier values.
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mg) não deve ultrapassar o limite de 0,01% á 1,95%!")
                    Txt_MgMin.Text = ""
                    Txt_MgMin.Focus()
                End If

                If persiMin <= 2.00000 Then
                    ' Example: 0.25 gives 1.175.
                    fmsiMin = 1.0 + 0.7 * persiMin
                Else
                    ' This branch is reached for a Txt_SiMin above 2.00. As with txt_Mg, fmsiMin
                    ' keeps its previous value, and clearing the box stops the later update of
                    ' inicialMin.
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Silicio(Si) não deve ultrapassar o limite de 0,01% á 2,00%!")
                    Txt_SiMin.Text = ""
                    Txt_SiMin.Focus()
                End If

                If perniMin <= 1.50 Then
                    fmniMin = 1.0 + 0.363 * perniMin
                ElseIf 1.50 < perniMin And perniMin <= 3.50 Then
                    fmniMin = 0.3211 + 1.4501 * perniMin - 0.6119 * (perniMin * perniMin) + 0.1253 * (perniMin * perniMin * perniMin)
                Else
                    ' This branch is reached for a Txt_NiMin above 3.50. fmniMin keeps its
                    ' previous value, and the cleared box also blocks the inicialMin update.
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni) não deve ultrapassar o limite de 0,001 á 3,50%!")
                    Txt_NiMin.Text = ""
                    Txt_NiMin.Focus()
                End If

                If percrMin <= 2.50 Then
                    fmcrMin = 1 + 2.16 * percrMin
                Else
                    ' This branch is reached for a Txt_CrMin above 2.50, which the pair check lets
                    ' through. fmcrMin keeps its earlier value.
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr) não deve ultrapassar o limite de 0,01 á 2,50%!")
                    Txt_CrMin.Text = ""
                    Txt_CrMin.Focus()
                End If

                If permoMin <= 0.55 Then
                    fmmoMin = 1 + 3 * permoMin
                Else
                    ' This branch is reached for a Txt_MoMin above 0.55, with the same effect on
                    ' fmmoMin and on the later inicialMin update.
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) não deve ultrapassar o limite de 0,55% !")
                    Txt_MoMin.Text = ""
                    Txt_MoMin.Focus()
                End If

                If percuMin <= 0.55 Then
                    fmcuMin = 1.0 + 0.365 * percuMin
                Else
                    ' This branch is reached for a Txt_CuMin above 0.55. fmcuMin keeps its
                    ' previous value.
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) não deve ultrapassar o limite de 0,55%!")
                    Txt_CuMin.Text = ""
                    Txt_CuMin.Focus()
                End If

                If pervMin <= 2.0 Then
                    ' A Txt_VMin between 0.20 and 2.0 passes both the pair check and this test, so
                    ' it is computed normally. Only values above 2.0 reach the Else.
                    fmvMin = 1.0 + 1.73 * pervMin
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) não deve ultrapassar o limite de 0,20%!")
                    Txt_VMin.Text = ""
                    Txt_VMin.Focus()
                End If

                If perzrMin <= 0.25 Then
                    fmzrMin = 1.0 + 2.5 * perzrMin
                Else
                    ' This branch is reached for a Txt_ZrMin above 0.25. fmzrMin keeps its earlier
                    ' value, and the cleared box blocks the inicialMin update.
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) não deve ultrapassar o limite de 0,25%!")
                    Txt_ZrMin.Text = ""
                    Txt_ZrMin.Focus()
                End If
                'Minimos
                polMin = fmcMin * fmmgMin * fmsiMin * fmniMin * fmcrMin * fmmoMin * fmcuMin * fmvMin * fmzrMin
                ' As in the nominal pass, FTMin works out to polMin / fmcMin, the product of the
                ' eight non-carbon factors.
                mmMin = polMin / 0.03937
                ' Take every Min at its lowest accepted value: 0.01 for C, Si, txt_Mg, Ni and Cr,
                ' and 0 for the rest. Then FTMin ≈ 1.033 × 1.007 × 1.00363 × 1.0216 ≈ 1.067, and
                ' the first band applies.
                FTMin = mmMin / (fmcMin * 25.4)

                ' Same bands, curves and carbon limits as the nominal FB chain, but evaluated on
                ' percMin, with the carbon tests reading Txt_Cmin.
                If FTMin <= 5.5 And CDbl(Txt_Cmin.Text) <= 0.85 Then
                    ' At 0.01 carbon this curve gives about 13.121 − 1.012 + 0.038 − 0.001 ≈
                    ' 12.147. The lowest Min composition above therefore gets FBMin ≈ 12.15.
                    FBMin = 13.121 - 101.16 * percMin + 383.76 * (percMin * percMin) - 729.9 * (percMin * percMin * percMin) + 675.13 * (percMin * percMin * percMin * percMin) - 242.44 * (percMin * percMin * percMin * percMin * percMin)
                ElseIf FTMin <= 5 And CDbl(Txt_Cmin.Text) > 0.85 Then
                    FBMin = 1
                ElseIf FTMin > 5.5 And FTMin < 6.5 Then
                    ' Each carbon test in this chain reads Txt_Cmin, so the Min band and the curve
                    ' limits depend only on the Min boxes.
                    If CDbl(Txt_Cmin.Text) <= 0.85 Then
                        faixa1Curva1Min = 13.121 - 101.16 * percMin + 383.76 * (percMin * percMin) - 729.9 * (percMin * percMin * percMin) + 675.13 * (percMin * percMin * percMin * percMin) - 242.44 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.85 Then
                        faixa1Curva1Min = 1
                    End If
                    If CDbl(Txt_Cmin.Text) <= 0.81 Then
                        faixa1Curva2Min = 10.318 - 70.135 * percMin + 248.92 * (percMin * percMin) - 454.75 * (percMin * percMin * percMin) + 411.2 * (percMin * percMin * percMin * percMin) - 146.47 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.81 Then
                        faixa1Curva2Min = 1
                    End If
                    ' As in the nominal chain, the mean comes from two Decimal locals.
                    FBMin = (faixa1Curva1Min + faixa1Curva2Min) / 2
                ElseIf FTMin >= 6.5 And FTMin < 7.5 And CDbl(Txt_Cmin.Text) <= 0.81 Then
                    FBMin = 10.318 - 70.135 * percMin + 248.92 * (percMin * percMin) - 454.75 * (percMin * percMin * percMin) + 411.2 * (percMin * percMin * percMin * percMin) - 146.47 * (percMin * percMin * percMin * percMin * percMin)
                ElseIf FTMin > 6.5 And FTMin < 8.5 And CDbl(Txt_Cmin.Text) > 0.81 Then
                    FBMin = 1
                ElseIf FTMin >= 7.5 And FTMin < 8.5 Then
                    If CDbl(Txt_Cmin.Text) <= 0.81 Then
                        faixa2Curva2Min = 10.318 - 70.135 * percMin + 248.92 * (percMin * percMin) - 454.75 * (percMin * percMin * percMin) + 411.2 * (percMin * percMin * percMin * percMin) - 146.47 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.77 Then
                        faixa2Curva2Min = 1
                    End If
                    If CDbl(Txt_Cmin.Text) <= 0.77 Then
                        faixa2Curva3Min = 10.542 - 80.631 * percMin + 320.36 * (percMin * percMin) - 653.01 * (percMin * percMin * percMin) + 655.52 * (percMin * percMin * percMin * percMin) - 257.51 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.77 Then
                        faixa2Curva3Min = 1
                    End If
                    FBMin = (faixa2Curva2Min + faixa2Curva3Min) / 2
                ElseIf FTMin >= 8.5 And FTMin < 9.5 And CDbl(Txt_Cmin.Text) <= 0.77 Then
                    FBMin = 10.542 - 80.631 * percMin + 320.36 * (percMin * percMin) - 653.01 * (percMin * percMin * percMin) + 655.52 * (percMin * percMin * percMin * percMin) - 257.51 * (percMin * percMin * percMin * percMin * percMin)
                ElseIf FTMin > 8.5 And FTMin < 9.5 And CDbl(Txt_Cmin.Text) > 0.77 Then
                    FBMin = 1
                ElseIf FTMin >= 9.5 And FTMin < 10.5 Then
                    If CDbl(Txt_Cmin.Text) <= 0.77 Then
                        faixa3Curva3Min = 10.542 - 80.631 * percMin + 320.36 * (percMin * percMin) - 653.01 * (percMin * percMin * percMin) + 655.52 * (percMin * percMin * percMin * percMin) - 257.51 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.77 Then
                        faixa3Curva3Min = 1
                    End If
                    If CDbl(Txt_Cmin.Text) <= 0.73 Then
                        faixa3Curva4Min = 9.034 - 64.879 * percMin + 252.92 * (percMin * percMin) - 515.53 * (percMin * percMin * percMin) + 522.33 * (percMin * percMin * percMin * percMin) - 208.46 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.73 Then
                        faixa3Curva4Min = 1
                    End If
                    FBMin = (faixa3Curva3Min + faixa3Curva4Min) / 2
                ElseIf FTMin >= 10.5 And FTMin < 11.5 And CDbl(Txt_Cmin.Text) <= 0.73 Then
                    FBMin = 9.034 - 64.879 * percMin + 252.92 * (percMin * percMin) - 515.53 * (percMin * percMin * percMin) + 522.33 * (percMin * percMin * percMin * percMin) - 208.46 * (percMin * percMin * percMin * percMin * percMin)
                ElseIf FTMin >= 10.5 And FTMin < 11.5 And CDbl(Txt_Cmin.Text) > 0.73 Then
                    FBMin = 1
                ElseIf FTMin >= 11.5 And FTMin < 12.5 Then
                    If CDbl(Txt_Cmin.Text) <= 0.73 Then
                        faixa4Curva4Min = 9.034 - 64.879 * percMin + 252.92 * (percMin * percMin) - 515.53 * (percMin * percMin * percMin) + 522.33 * (percMin * percMin * percMin * percMin) - 208.46 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.73 Then
                        faixa4Curva4Min = 1
                    End If
                    If CDbl(Txt_Cmin.Text) <= 0.67 Then
                        faixa4Curva5Min = 8.0941 - 55.906 * percMin + 219.38 * (percMin * percMin) - 466.23 * (percMin * percMin * percMin) + 504.97 * (percMin * percMin * percMin * percMin) - 219.45 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.67 Then
                        faixa4Curva5Min = 1
                    End If
                    FBMin = (faixa4Curva4Min + faixa4Curva5Min) / 2
                ElseIf FTMin >= 12.5 And FTMin < 13.5 And CDbl(Txt_Cmin.Text) <= 0.67 Then
                    FBMin = 8.0941 - 55.906 * percMin + 219.38 * (percMin * percMin) - 466.23 * (percMin * percMin * percMin) + 504.97 * (percMin * percMin * percMin * percMin) - 219.45 * (percMin * percMin * percMin * percMin * percMin)
                ElseIf FTMin >= 12.5 And FTMin < 13.5 And CDbl(Txt_Cmin.Text) > 0.67 Then
                    FBMin = 1
                ElseIf FTMin >= 13.5 And FTMin < 14.5 Then
                    If CDbl(Txt_Cmin.Text) <= 0.67 Then
                        faixa5Curva5Min = 8.0941 - 55.906 * percMin + 219.38 * (percMin * percMin) - 466.23 * (percMin * percMin * percMin) + 504.97 * (percMin * percMin * percMin * percMin) - 219.45 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.67 Then
                        faixa5Curva5Min = 1
                    End If
                    If CDbl(Txt_Cmin.Text) <= 0.63 Then
                        faixa5Curva6Min = 9.0484 - 77.438 * percMin + 362.81 * (percMin * percMin) - 895.73 * (percMin * percMin * percMin) + 1101.9 * (percMin * percMin * percMin * percMin) - 532.49 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.63 Then
                        faixa5Curva6Min = 1
                    End If
                    FBMin = (faixa5Curva5Min + faixa5Curva6Min) / 2
                ElseIf FTMin >= 14.5 And FTMin < 15.5 And CDbl(Txt_Cmin.Text) <= 0.63 Then
                    FBMin = 9.0484 - 77.438 * percMin + 362.81 * (percMin * percMin) - 895.73 * (percMin * percMin * percMin) + 1101.9 * (percMin * percMin * percMin * percMin) - 532.49 * (percMin * percMin * percMin * percMin * percMin)
                ElseIf FTMin >= 14.5 And FTMin < 15.5 And CDbl(Txt_Cmin.Text) > 0.63 Then
                    FBMin = 1
                ElseIf FTMin >= 15.5 And FTMin < 17.5 Then
                    If CDbl(Txt_Cmin.Text) <= 0.63 Then
                        faixa6Curva6Min = 9.0484 - 77.438 * percMin + 362.81 * (percMin * percMin) - 895.73 * (percMin * percMin * percMin) + 1101.9 * (percMin * percMin * percMin * percMin) - 532.49 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.63 Then
                        faixa6Curva6Min = 1
                    End If
                    If CDbl(Txt_Cmin.Text) <= 0.59 Then
                        faixa6Curva7Min = 6.9212 - 48.238 * percMin + 207.29 * (percMin * percMin) - 507.17 * (percMin * percMin * percMin) + 644.04 * (percMin * percMin * percMin * percMin) - 328.39 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.59 Then
                        faixa6Curva7Min = 1
                    End If
                    FBMin = (faixa6Curva6Min + faixa6Curva7Min) / 2
                ElseIf FTMin >= 17.5 And FTMin < 18.5 And CDbl(Txt_Cmin.Text) <= 0.59 Then
                    FBMin = 6.9212 - 48.238 * percMin + 207.29 * (percMin * percMin) - 507.17 * (percMin * percMin * percMin) + 644.04 * (percMin * percMin * percMin * percMin) - 328.39 * (percMin * percMin * percMin * percMin * percMin)
                ElseIf FTMin >= 17.5 And FTMin < 18.5 And CDbl(Txt_Cmin.Text) > 0.59 Then
                    FBMin = 1
                ElseIf FTMin >= 18.5 And FTMin < 21.5 Then
                    If CDbl(Txt_Cmin.Text) <= 0.59 Then
                        faixa7Curva7Min = 6.9212 - 48.238 * percMin + 207.29 * (percMin * percMin) - 507.17 * (percMin * percMin * percMin) + 644.04 * (percMin * percMin * percMin * percMin) - 328.39 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.59 Then
                        faixa7Curva7Min = 1
                    End If
                    If CDbl(Txt_Cmin.Text) <= 0.55 Then
                        faixa7Curva8Min = 7.24 - 55.334 * percMin + 254.54 * (percMin * percMin) - 655.33 * (percMin * percMin * percMin) + 867.43 * (percMin * percMin * percMin * percMin) - 459.59 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.55 Then
                        faixa7Curva8Min = 1
                    End If
                    FBMin = (faixa7Curva7Min + faixa7Curva8Min) / 2
                ElseIf FTMin >= 21.5 And FTMin < 22.5 And CDbl(Txt_Cmin.Text) <= 0.55 Then
                    FBMin = 7.24 - 55.334 * percMin + 254.54 * (percMin * percMin) - 655.33 * (percMin * percMin * percMin) + 867.43 * (percMin * percMin * percMin * percMin) - 459.59 * (percMin * percMin * percMin * percMin * percMin)
                ElseIf FTMin >= 21.5 And FTMin < 22.5 And CDbl(Txt_Cmin.Text) > 0.55 Then
                    FBMin = 1
                ElseIf FTMin >= 22.5 And FTMin < 25.5 Then
                    If CDbl(Txt_Cmin.Text) <= 0.55 Then
                        faixa8Curva8Min = 7.24 - 55.334 * percMin + 254.54 * (percMin * percMin) - 655.33 * (percMin * percMin * percMin) + 867.43 * (percMin * percMin * percMin * percMin) - 459.59 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.55 Then
                        faixa8Curva8Min = 1
                    End If
                    If CDbl(Txt_Cmin.Text) <= 0.53 Then
                        faixa8Curva9Min = 7.116 - 56.58 * percMin + 273.62 * (percMin * percMin) - 740.01 * (percMin * percMin * percMin) + 1021.5 * (percMin * percMin * percMin * percMin) - 559.45 * (percMin * percMin * percMin * percMin * percMin)
                    ElseIf CDbl(Txt_Cmin.Text) > 0.53 Then
                        faixa8Curva9Min = 1
                    End If
                    FBMin = (faixa8Curva8Min + faixa8Curva9Min) / 2
                ElseIf FTMin >= 25.5 And CDbl(Txt_Cmin.Text) <= 0.53 Then
                    FBMin = 7.116 - 56.58 * percMin + 273.62 * (percMin * percMin) - 740.01 * (percMin * percMin * percMin) + 1021.5 * (percMin * percMin * percMin * percMin) - 559.45 * (percMin * percMin * percMin * percMin * percMin)
                ElseIf CDbl(Txt_Cmin.Text) > 0.53 Then
                    ' As in the nominal chain, every FTMin meets a branch, so FBMin is assigned on
                    ' each run.
                    FBMin = 1
                End If


                ' DIbmmMin goes straight into the Min curve, without any display rounding.
                DIbmmMin = mmMin * FBMin
                ' For the lowest Min composition: polMin ≈ 0.0054 × 1.067 ≈ 0.00576, mmMin ≈ 0.146
                ' and DIbmmMin ≈ 0.146 × 12.147 ≈ 1.78 mm.
                DIbpolMin = polMin * FBMin

                ' The per*Min members are loaded again from their boxes. Only percMin enters
                ' inicialMin and martMin, using the same fits as the nominal inicial and mart.
                ' Example: 0.01 carbon gives inicialMin ≈ 33.60.
                If Txt_Cmin.Text <> "" And Txt_SiMin.Text <> "" And Txt_MgMin.Text <> "" And Txt_NiMin.Text <> "" And Txt_CrMin.Text <> "" And Txt_MoMin.Text <> "" And Txt_CuMin.Text <> "" And Txt_VMin.Text <> "" And Txt_ZrMin.Text <> "" Then

                    'origem coeficientes Padronizado
                    percMin = Txt_Cmin.Text
                    ' This block runs only when no Min factor Else has cleared a box. The reloaded
                    ' values are then the same ones used for the factors above.
                    persiMin = Txt_SiMin.Text
                    permgMin = Txt_MgMin.Text
                    perniMin = Txt_NiMin.Text
                    percrMin = Txt_CrMin.Text
                    permoMin = Txt_MoMin.Text
                    percuMin = Txt_CuMin.Text
                    pervMin = Txt_VMin.Text
                    perzrMin = Txt_ZrMin.Text

                    'Para grao 32
                    inicialMin = 33.087 + 50.723 * percMin + 33.662 * (percMin * percMin) - 2.7048 * (percMin * percMin * percMin) - 107.02 * (percMin * percMin * percMin * percMin) + 43.523 * (percMin * percMin * percMin * percMin * percMin)
                    ' At 0.01 carbon, martMin ≈ 21.93 + 0.272 + 0.023 ≈ 22.22.
                    martMin = 21.93 + 27.153 * percMin + 226.89 * (percMin * percMin) - 717.17 * (percMin * percMin * percMin) + 958.62 * (percMin * percMin * percMin * percMin) - 491.25 * (percMin * percMin * percMin * percMin * percMin)
                End If

                'Minimo
                ft88Min = DIbmmMin
                ' ft00Min is inicialMin without rounding, unlike the nominal ft00, which comes
                ' from three-decimal text.
                ft00Min = inicialMin

                ' DIbmmMin is used as it is, with full precision. The nominal pass instead reads
                ' the two-decimal text of txt_mm. A Min composition equal to the nominal one can
                ' therefore give points that differ slightly in the last decimals.
                If DIbmmMin <= 65 Then
                    ' These are the same fourteen divisor fits as the nominal curve, evaluated on
                    ' ft88Min.
                    ft1Min = -7.4491 + 0.865852 * ft88Min - 0.0344068 * (ft88Min * ft88Min) + 0.000671203 * (ft88Min * ft88Min * ft88Min) - 6.46154E-06 * (ft88Min * ft88Min * ft88Min * ft88Min) + 2.46154E-08 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min)
                ElseIf DIbmmMin > 65 Then
                    ' Above 65 mm, pj1Min equals pj0Min.
                    ft1Min = 1
                End If

                ' At a DIbmmMin of 1.78 mm, as in the lowest Min example, all eight cutoffs hold.
                If DIbmmMin <= 77.5 Then
                    ft2Min = -0.0786266 + 0.192924 * ft88Min - 0.00833546 * (ft88Min * ft88Min) + 0.000155518 * (ft88Min * ft88Min * ft88Min) - 1.35556E-06 * (ft88Min * ft88Min * ft88Min * ft88Min) + 4.54711E-09 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min)
                ElseIf DIbmmMin > 77.5 Then
                    ft2Min = 1
                End If

                If DIbmmMin <= 97.5 Then
                    ft3Min = 17.3759 - 0.917265 * ft88Min + 0.0207515 * (ft88Min * ft88Min) - 0.000235993 * (ft88Min * ft88Min * ft88Min) + 1.34895E-06 * (ft88Min * ft88Min * ft88Min * ft88Min) - 3.10646E-09 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min)
                ElseIf DIbmmMin > 97.5 Then
                    ft3Min = 1
                End If

                If DIbmmMin <= 130 Then
                    ft4Min = 12.401 - 0.46868 * ft88Min + 0.0076767 * (ft88Min * ft88Min) - 6.19712E-05 * (ft88Min * ft88Min * ft88Min) + 2.45123E-07 * (ft88Min * ft88Min * ft88Min * ft88Min) - 3.78588E-10 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min)
                ElseIf DIbmmMin > 130 Then
                    ft4Min = 1
                End If

                If DIbmmMin <= 145.0 Then
                    ft5Min = 11.6875 - 0.36703 * ft88Min + 0.00494941 * (ft88Min * ft88Min) - 3.23202E-05 * (ft88Min * ft88Min * ft88Min) + 1.00462E-07 * (ft88Min * ft88Min * ft88Min * ft88Min) - 1.15393E-10 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min)
                ElseIf DIbmmMin > 145.0 Then
                    ft5Min = 1
                End If

                If DIbmmMin <= 150.0 Then
                    ft6Min = 10.488 - 0.274123 * ft88Min + 0.00292721 * (ft88Min * ft88Min) - 1.31351E-05 * (ft88Min * ft88Min * ft88Min) + 1.64929E-08 * (ft88Min * ft88Min * ft88Min * ft88Min) + 2.31368E-11 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min)
                ElseIf DIbmmMin > 150.0 Then
                    ft6Min = 1
                End If

                If DIbmmMin <= 157.5 Then
                    ft7Min = 10.227 - 0.238757 * ft88Min + 0.00217091 * (ft88Min * ft88Min) - 6.49911E-06 * (ft88Min * ft88Min * ft88Min) - 1.02394E-08 * (ft88Min * ft88Min * ft88Min * ft88Min) + 6.42594E-11 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min)
                ElseIf DIbmmMin > 157.5 Then
                    ft7Min = 1
                End If

                If DIbmmMin <= 167.5 Then
                    ft8Min = 12.0019 - 0.289503 * ft88Min + 0.00321898 * (ft88Min * ft88Min) - 1.87998E-05 * (ft88Min * ft88Min * ft88Min) + 5.73608E-08 * (ft88Min * ft88Min * ft88Min * ft88Min) - 7.29343E-11 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min)
                ElseIf DIbmmMin > 167.5 Then
                    ft8Min = 1
                End If

                ' ft9Min to ft14Min have no cutoff and are evaluated at any DIbmmMin.
                ft9Min = 12.7759 - 0.267261 * ft88Min + 0.00240278 * (ft88Min * ft88Min) - 1.00713E-05 * (ft88Min * ft88Min * ft88Min) + 1.72914E-08 * (ft88Min * ft88Min * ft88Min * ft88Min) - 4.94824E-12 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min)

                ft10Min = 11.4394 - 0.17577 * ft88Min + 0.000641712 * (ft88Min * ft88Min) + 5.14585E-06 * (ft88Min * ft88Min * ft88Min) - 4.4737E-08 * (ft88Min * ft88Min * ft88Min * ft88Min) + 9.20061E-11 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min)

                ft11Min = 10.0009 - 0.099856 * ft88Min - 0.000621697 * (ft88Min * ft88Min) + 1.4892E-05 * (ft88Min * ft88Min * ft88Min) - 8.07801E-08 * (ft88Min * ft88Min * ft88Min * ft88Min) + 1.4357E-10 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min)

                ft12Min = 21.5687 - 0.57096 * ft88Min + 0.00707779 * (ft88Min * ft88Min) - 4.71456E-05 * (ft88Min * ft88Min * ft88Min) + 1.64959E-07 * (ft88Min * ft88Min * ft88Min * ft88Min) - 2.39499E-10 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min)

                ft13Min = 43.7678 - 1.47943 * ft88Min + 0.02180008 * (ft88Min * ft88Min) - 0.000164441 * (ft88Min * ft88Min * ft88Min) + 6.24269E-07 * (ft88Min * ft88Min * ft88Min * ft88Min) - 9.47543E-10 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min)

                ft14Min = 47.0305 - 1.565 * ft88Min + 0.0226057 * (ft88Min * ft88Min) - 0.00016697 * (ft88Min * ft88Min * ft88Min) + 6.21257E-07 * (ft88Min * ft88Min * ft88Min * ft88Min) - 9.26214E-10 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min)

                ' pj0Min is point 0 itself. pj1Min to pj14Min divide it by the fourteen divisors,
                ' and a divisor of 1 above a cutoff leaves the point equal to point 0.
                pj0Min = ft00Min
                ' Each quotient is kept only in its member. Nothing in this pass writes to the
                ' form.
                pj1Min = ft00Min / ft1Min
                pj2Min = ft00Min / ft2Min
                pj3Min = ft00Min / ft3Min
                pj4Min = ft00Min / ft4Min
                pj5Min = ft00Min / ft5Min
                pj6Min = ft00Min / ft6Min
                pj7Min = ft00Min / ft7Min
                pj8Min = ft00Min / ft8Min
                pj9Min = ft00Min / ft9Min
                pj10Min = ft00Min / ft10Min
                pj11Min = ft00Min / ft11Min
                pj12Min = ft00Min / ft12Min
                pj13Min = ft00Min / ft13Min
                pj14Min = ft00Min / ft14Min


            Else
                ' This branch is reached when a nominal or Min box is blank at the gate.
                MsgBox("Existe campos em branco! Por favor preencher os dados corretamente!")
                Txt_Cmin.Focus()
                ' Only polMin, mmMin and inicialMin are reset to 0. FBMin, DIbmmMin and the pj*Min
                ' points keep the values of the last Min pass that completed.
                polMin = 0
                mmMin = 0
                inicialMin = 0
            End If
        End If

        ' Like the nominal and Min locals, these start at 0 on each click. In every transition
        ' band both locals are assigned before they are averaged, since each carbon test is paired
        ' with an ElseIf that covers the rest.
        Dim faixa1Curva1Max, faixa1Curva2Max, faixa2Curva2Max, faixa2Curva3Max, faixa3Curva3Max, faixa3Curva4Max, faixa4Curva4Max, faixa4Curva5Max, faixa5Curva5Max, faixa5Curva6Max, faixa6Curva6Max, faixa6Curva7Max, faixa7Curva7Max, faixa7Curva8Max, faixa8Curva8Max, faixa8Curva9Max As Decimal
        ' The Max pass runs after the Min pass whatever the outcome of the first two passes. This
        ' test for blank or non-numeric boxes covers the nine Max boxes and the nine nominal boxes
        ' that its checks read.
        If Not IsNumeric(Txt_CMax.Text) Or Not IsNumeric(Txt_SiMax.Text) Or Not IsNumeric(Txt_MgMax.Text) Or Not IsNumeric(Txt_NiMax.Text) Or Not IsNumeric(Txt_CrMax.Text) Or Not IsNumeric(Txt_MoMax.Text) Or Not IsNumeric(Txt_CuMax.Text) Or Not IsNumeric(Txt_VMax.Text) Or Not IsNumeric(Txt_ZrMax.Text) Or Not IsNumeric(txt_C.Text) Or Not IsNumeric(txt_Si.Text) Or Not IsNumeric(txt_Mg.Text) Or Not IsNumeric(txt_Ni.Text) Or Not IsNumeric(txt_Cr.Text) Or Not IsNumeric(txt_Mo.Text) Or Not IsNumeric(txt_Cu.Text) Or Not IsNumeric(txt_V.Text) Or Not IsNumeric(txt_Zr.Text) Then
            ' Focus goes to txt_C even when a Max box caused the failure.
            MsgBox("Existe campos em branco! Por favor preencher os dados corretamente!")
            txt_C.Focus()
        Else
            ' Unlike the pair checks, this pass tests each Max box against both ends of its
            ' element's range.
            If CDbl(Txt_CMax.Text) < 0.01 Or CDbl(Txt_CMax.Text) > 0.9 Then
                ' A Txt_CMax below 0.01, which the pair checks let through, is rejected here. Only
                ' the Max box is cleared, not its Min partner.
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C)Maxima e Máxima não devem " & vbCrLf & "                        ultrapassar seus limites de 0,01% á 0,90% respectivamente!")
                Txt_CMax.Text = ""
                Txt_CMax.Focus()
            End If
            ' A Txt_SiMax below 0.01, the end the pair check skipped, is caught here.
            If CDbl(Txt_SiMax.Text) < 0.01 Or CDbl(Txt_SiMax.Text) > 2.0 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Silicio(Si)Maxima e Máxima não devem ultrapassar" & vbCrLf & "                        seus limites de 0,01% á 2,00% respectivamente!")
                Txt_SiMax.Text = ""
                Txt_SiMax.Focus()
            End If
            If CDbl(Txt_MgMax.Text) < 0.01 Or CDbl(Txt_MgMax.Text) > 1.95 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mg)Maxima e Máxima não devem ultrapassar seus limites de 0,01% á 1,95% respectivamente!")
                Txt_MgMax.Text = ""
                Txt_MgMax.Focus()
            End If
            If CDbl(Txt_NiMax.Text) < 0.01 Or CDbl(Txt_NiMax.Text) > 3.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni)Maxima e Máxima não devem ultrapassar seus limites de 0,01% á 3,50% respectivamente!")
                Txt_NiMax.Text = ""
                Txt_NiMax.Focus()
            End If
            If CDbl(Txt_CrMax.Text) < 0.01 Or CDbl(Txt_CrMax.Text) > 2.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr)Maxima e Máxima não devem ultrapassar seus limites de 0,01% á 2,50% respectivamente!")
                Txt_CrMax.Text = ""
                Txt_CrMax.Focus()
            End If
            ' For Mo, Cu, V and Zr the lower end is 0, so a Max of 0 is accepted and gives a
            ' factor of 1.
            If CDbl(Txt_MoMax.Text) < 0.0 Or CDbl(Txt_MoMax.Text) > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) Máxima não devem ultrapassar o limite de 0,55%!")
                Txt_MoMax.Text = ""
                Txt_MoMax.Focus()
            End If
            If CDbl(Txt_CuMax.Text) < 0.0 Or CDbl(Txt_CuMax.Text) > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) Máxima não devem ultrapassar o limite de 0,55%!")
                Txt_CuMax.Text = ""
                Txt_CuMax.Focus()
            End If
            If CDbl(Txt_VMax.Text) < 0.0 Or CDbl(Txt_VMax.Text) > 0.2 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) Máxima não devem ultrapassar o limite de 0,20%!")
                Txt_VMax.Text = ""
                Txt_VMax.Focus()
            End If
            If CDbl(Txt_ZrMax.Text) < 0.0 Or CDbl(Txt_ZrMax.Text) > 0.25 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) Máxima não devem ultrapassar o limite de 0,25%!")
                Txt_ZrMax.Text = ""
                Txt_ZrMax.Focus()
            End If

            ' The nominal checks are repeated because the gate below reads the nominal boxes. A
            ' value rejected here is cleared, so the gate sends this pass to its Else.
            If CDbl(txt_C.Text) < 0.01 Or CDbl(txt_C.Text) > 0.9 Then
                ' These checks only decide anything when the nominal pass was skipped at its
                ' numeric test, for example because a Min box was blank. A nominal value already
                ' rejected in this click is blank, so the numeric test above has stopped this
                ' pass.
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C) não deve ultrapassar o limite de 0,01% á 0,90%!")
                txt_C.Text = ""
                txt_C.Focus()
            End If
            If CDbl(txt_Si.Text) < 0.01 Or CDbl(txt_Si.Text) > 2.0 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, A porcentagem de Silicio(Si) não deve ultrapassar o limite de 0,01% á 2,00%!")
                txt_Si.Text = ""
                txt_Si.Focus()
            End If
            If CDbl(txt_Mg.Text) < 0.01 Or CDbl(txt_Mg.Text) > 1.95 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mn) não deve ultrapassar o limite de 0,01% á 1,95%!")
                txt_Mg.Text = ""
                txt_Mg.Focus()
            End If
            If CDbl(txt_Ni.Text) < 0.01 Or CDbl(txt_Ni.Text) > 3.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni) não deve ser nula ou ultrapassar o limite de 3,50%!")
                txt_Ni.Text = ""
                txt_Ni.Focus()
            End If
            If CDbl(txt_Cr.Text) < 0.01 Or CDbl(txt_Cr.Text) > 2.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr) não deve ultrapassar o limite de 2,50%!")
                txt_Cr.Text = ""
                txt_Cr.Focus()
            End If
            If CDbl(txt_Mo.Text) < 0.01 Or CDbl(txt_Mo.Text) > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) não deve ultrapassar o limite de 0,55% !")
                txt_Mo.Text = ""
                txt_Mo.Focus()
            End If
            If CDbl(txt_Cu.Text) > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) não deve ultrapassar o limite de 0,55%!")
                txt_Cu.Text = ""
                txt_Cu.Focus()
            End If
            If CDbl(txt_V.Text) > 0.2 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) não deve ultrapassar o limite de 0,20%!")
                txt_V.Text = ""
                txt_V.Focus()
            End If
            If CDbl(txt_Zr.Text) > 0.25 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) não deve ultrapassar o limite de 0,25%!")
                txt_Zr.Text = ""
                txt_Zr.Focus()
            End If

            ' Like the Min pass, this gate depends on the nominal boxes being filled, and on the
            ' Max boxes that the checks above may have emptied.
            If txt_C.Text <> "" And txt_Si.Text <> "" And txt_Mg.Text <> "" And txt_Ni.Text <> "" And txt_Cr.Text <> "" And txt_Mo.Text <> "" And txt_Cu.Text <> "" And txt_V.Text <> "" And txt_Zr.Text <> "" And Txt_CMax.Text <> "" And Txt_SiMax.Text <> "" And Txt_MgMax.Text <> "" And Txt_NiMax.Text <> "" And Txt_CrMax.Text <> "" And Txt_MoMax.Text <> "" And Txt_CuMax.Text <> "" And Txt_VMax.Text <> "" And Txt_ZrMax.Text <> "" Then
                'origem coeficientes Padronizado
                'Máximo

                percMax = Txt_CMax.Text
                ' The Max values run through the same factor formulas as the nominal pass. The
                ' results stay in the *Max members and are not shown.
                persiMax = Txt_SiMax.Text
                ' As in the other passes, each text is converted implicitly. The two-sided checks
                ' above keep every Max value inside the pieces of its factor.
                permgMax = Txt_MgMax.Text
                perniMax = Txt_NiMax.Text
                percrMax = Txt_CrMax.Text
                permoMax = Txt_MoMax.Text
                percuMax = Txt_CuMax.Text
                pervMax = Txt_VMax.Text
                perzrMax = Txt_ZrMax.Text

                ' Example at the highest accepted carbon, 0.90: fmcMax = 0.062 + 0.3681 − 0.10935
                ' ≈ 0.3208.
                If percMax <= 0.39 Then
                    ' At 0.39 this gives 0.2106 here too. The Max pieces match the nominal ones
                    ' exactly.
                    fmcMax = percMax * 0.54
                ElseIf percMax > 0.39 And percMax <= 0.55 Then
                    fmcMax = 0.171 + 0.001 * percMax + 0.265 * (percMax * percMax)
                ElseIf percMax > 0.55 And percMax <= 0.65 Then
                    fmcMax = 0.115 + 0.268 * percMax - 0.038 * (percMax * percMax)
                ElseIf percMax > 0.65 And percMax <= 0.75 Then
                    fmcMax = 0.143 + 0.2 * percMax
                ElseIf percMax > 0.75 And percMax <= 0.9 Then
                    fmcMax = 0.062 + 0.409 * percMax - 0.135 * (percMax * percMax)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C) não deve ultrapassar o limite de 0,01% á 0,90%!")
                    Txt_CMax.Text = ""
                    Txt_CMax.Focus()
                End If

                If permgMax <= 1.20 Then
                    ' The top value, 1.95, gives 8.825 through the second piece.
                    fmmgMax = 3.3333 * permgMax + 1.0
                ElseIf permgMax > 1.20 And permgMax <= 1.95 Then
                    fmmgMax = 5.1 * permgMax - 1.12
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mg) não deve ultrapassar o limite de 0,01% á 1,95%!")
                    Txt_MgMax.Text = ""
                    Txt_MgMax.Focus()
                End If

                If persiMax <= 2.00000 Then
                    ' The top value, 2.00, gives 2.400.
                    fmsiMax = 1.0 + 0.7 * persiMax
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Silicio(Si) não deve ultrapassar o limite de 0,01% á 2,00%!")
                    Txt_SiMax.Text = ""
                    Txt_SiMax.Focus()
                End If

                If perniMax <= 1.50 Then
                    fmniMax = 1.0 + 0.363 * perniMax
                ElseIf 1.50 < perniMax And perniMax <= 3.50 Then
                    ' The top value, 3.50, gives about 3.273.
                    fmniMax = 0.3211 + 1.4501 * perniMax - 0.6119 * (perniMax * perniMax) + 0.1253 * (perniMax * perniMax * perniMax)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni) não deve ultrapassar o limite de 0,001 á 3,50%!")
                    Txt_NiMax.Text = ""
                    Txt_NiMax.Focus()
                End If

                If percrMax <= 2.50 Then
                    ' The top value, 2.50, gives 6.400.
                    fmcrMax = 1 + 2.16 * percrMax
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr) não deve ultrapassar o limite de 0,01 á 2,50%!")
                    Txt_CrMax.Text = ""
                    Txt_CrMax.Focus()
                End If

                If permoMax <= 0.55 Then
                    ' The top value, 0.55, gives 2.650.
                    fmmoMax = 1 + 3 * permoMax
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) não deve ultrapassar o limite de 0,55% !")
                    Txt_MoMax.Text = ""
                    Txt_MoMax.Focus()
                End If

                If percuMax <= 0.55 Then
                    ' The top value, 0.55, gives about 1.201.
                    fmcuMax = 1.0 + 0.365 * percuMax
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) não deve ultrapassar o limite de 0,55%!")
                    Txt_CuMax.Text = ""
                    Txt_CuMax.Focus()
                End If

                If pervMax <= 2.0 Then
                    ' The checked limit for this box is 0.20, which gives 1.346.
                    fmvMax = 1.0 + 1.73 * pervMax
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) não deve ultrapassar o limite de 0,20%!")
                    Txt_VMax.Text = ""
                    Txt_VMax.Focus()
                End If

                If perzrMax <= 0.25 Then
                    ' The top value, 0.25, gives 1.625.
                    fmzrMax = 1.0 + 2.5 * perzrMax
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) não deve ultrapassar o limite de 0,25%!")
                    Txt_ZrMax.Text = ""
                    Txt_ZrMax.Focus()
                End If

                ' With every Max box at its upper limit, the non-carbon factors multiply to about
                ' 8.825 × 2.4 × 3.273 × 6.4 × 2.65 × 1.201 × 1.346 × 1.625 ≈ 3088. polMax is then
                ' ≈ 0.3208 × 3088 ≈ 990.
                polMax = fmcMax * fmmgMax * fmsiMax * fmniMax * fmcrMax * fmmoMax * fmcuMax * fmvMax * fmzrMax
                ' FTMax again works out to polMax / fmcMax, since 25.4 × 0.03937 ≈ 1.
                mmMax = polMax / 0.03937
                ' In that case FTMax ≈ 3088, far past 25.5, and mmMax ≈ 990 / 0.03937 ≈ 25160.
                FTMax = mmMax / (fmcMax * 25.4)

                ' Same bands, curves and carbon limits as the nominal FB chain, but evaluated on
                ' percMax. At 0.90 carbon every curve is past its limit, so FBMax is 1 in every
                ' band.
                If FTMax <= 5.5 And CDbl(Txt_CMax.Text) <= 0.85 Then
                    FBMax = 13.121 - 101.16 * percMax + 383.76 * (percMax * percMax) - 729.9 * (percMax * percMax * percMax) + 675.13 * (percMax * percMax * percMax * percMax) - 242.44 * (percMax * percMax * percMax * percMax * percMax)
                ElseIf FTMax <= 5 And CDbl(Txt_CMax.Text) > 0.85 Then
                    FBMax = 1
                ElseIf FTMax > 5.5 And FTMax < 6.5 Then
                    If CDbl(Txt_CMax.Text) <= 0.85 Then
                        faixa1Curva1Max = 13.121 - 101.16 * percMax + 383.76 * (percMax * percMax) - 729.9 * (percMax * percMax * percMax) + 675.13 * (percMax * percMax * percMax * percMax) - 242.44 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.85 Then
                        faixa1Curva1Max = 1
                    End If
                    If CDbl(Txt_CMax.Text) <= 0.81 Then
                        faixa1Curva2Max = 10.318 - 70.135 * percMax + 248.92 * (percMax * percMax) - 454.75 * (percMax * percMax * percMax) + 411.2 * (percMax * percMax * percMax * percMax) - 146.47 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.81 Then
                        faixa1Curva2Max = 1
                    End If
                    ' As in the other chains, the band mean comes from two Decimal locals.
                    FBMax = (faixa1Curva1Max + faixa1Curva2Max) / 2
                ElseIf FTMax >= 6.5 And FTMax < 7.5 And CDbl(Txt_CMax.Text) <= 0.81 Then
                    FBMax = 10.318 - 70.135 * percMax + 248.92 * (percMax * percMax) - 454.75 * (percMax * percMax * percMax) + 411.2 * (percMax * percMax * percMax * percMax) - 146.47 * (percMax * percMax * percMax * percMax * percMax)
                ElseIf FTMax > 6.5 And FTMax < 8.5 And CDbl(Txt_CMax.Text) > 0.81 Then
                    FBMax = 1
                ElseIf FTMax >= 7.5 And FTMax < 8.5 Then
                    If CDbl(Txt_CMax.Text) <= 0.81 Then
                        faixa2Curva2Max = 10.318 - 70.135 * percMax + 248.92 * (percMax * percMax) - 454.75 * (percMax * percMax * percMax) + 411.2 * (percMax * percMax * percMax * percMax) - 146.47 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.77 Then
                        faixa2Curva2Max = 1
                    End If
                    If CDbl(Txt_CMax.Text) <= 0.77 Then
                        faixa2Curva3Max = 10.542 - 80.631 * percMax + 320.36 * (percMax * percMax) - 653.01 * (percMax * percMax * percMax) + 655.52 * (percMax * percMax * percMax * percMax) - 257.51 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.77 Then
                        faixa2Curva3Max = 1
                    End If
                    FBMax = (faixa2Curva2Max + faixa2Curva3Max) / 2
                ElseIf FTMax >= 8.5 And FTMax < 9.5 And CDbl(Txt_CMax.Text) <= 0.77 Then
                    FBMax = 10.542 - 80.631 * percMax + 320.36 * (percMax * percMax) - 653.01 * (percMax * percMax * percMax) + 655.52 * (percMax * percMax * percMax * percMax) - 257.51 * (percMax * percMax * percMax * percMax * percMax)
                ElseIf FTMax > 8.5 And FTMax < 9.5 And CDbl(Txt_CMax.Text) > 0.77 Then
                    FBMax = 1
                ElseIf FTMax >= 9.5 And FTMax < 10.5 Then
                    If CDbl(Txt_CMax.Text) <= 0.77 Then
                        faixa3Curva3Max = 10.542 - 80.631 * percMax + 320.36 * (percMax * percMax) - 653.01 * (percMax * percMax * percMax) + 655.52 * (percMax * percMax * percMax * percMax) - 257.51 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.77 Then
                        faixa3Curva3Max = 1
                    End If
                    If CDbl(Txt_CMax.Text) <= 0.73 Then
                        faixa3Curva4Max = 9.034 - 64.879 * percMax + 252.92 * (percMax * percMax) - 515.53 * (percMax * percMax * percMax) + 522.33 * (percMax * percMax * percMax * percMax) - 208.46 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.73 Then
                        faixa3Curva4Max = 1
                    End If
                    FBMax = (faixa3Curva3Max + faixa3Curva4Max) / 2
                ElseIf FTMax >= 10.5 And FTMax < 11.5 And CDbl(Txt_CMax.Text) <= 0.73 Then
                    FBMax = 9.034 - 64.879 * percMax + 252.92 * (percMax * percMax) - 515.53 * (percMax * percMax * percMax) + 522.33 * (percMax * percMax * percMax * percMax) - 208.46 * (percMax * percMax * percMax * percMax * percMax)
                ElseIf FTMax >= 10.5 And FTMax < 11.5 And CDbl(Txt_CMax.Text) > 0.73 Then
                    FBMax = 1
                ElseIf FTMax >= 11.5 And FTMax < 12.5 Then
                    If CDbl(Txt_CMax.Text) <= 0.73 Then
                        faixa4Curva4Max = 9.034 - 64.879 * percMax + 252.92 * (percMax * percMax) - 515.53 * (percMax * percMax * percMax) + 522.33 * (percMax * percMax * percMax * percMax) - 208.46 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.73 Then
                        faixa4Curva4Max = 1
                    End If
                    If CDbl(Txt_CMax.Text) <= 0.67 Then
                        faixa4Curva5Max = 8.0941 - 55.906 * percMax + 219.38 * (percMax * percMax) - 466.23 * (percMax * percMax * percMax) + 504.97 * (percMax * percMax * percMax * percMax) - 219.45 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.67 Then
                        faixa4Curva5Max = 1
                    End If
                    FBMax = (faixa4Curva4Max + faixa4Curva5Max) / 2
                ElseIf FTMax >= 12.5 And FTMax < 13.5 And CDbl(Txt_CMax.Text) <= 0.67 Then
                    FBMax = 8.0941 - 55.906 * percMax + 219.38 * (percMax * percMax) - 466.23 * (percMax * percMax * percMax) + 504.97 * (percMax * percMax * percMax * percMax) - 219.45 * (percMax * percMax * percMax * percMax * percMax)
                ElseIf FTMax >= 12.5 And FTMax < 13.5 And CDbl(Txt_CMax.Text) > 0.67 Then
                    FBMax = 1
                ElseIf FTMax >= 13.5 And FTMax < 14.5 Then
                    If CDbl(Txt_CMax.Text) <= 0.67 Then
                        faixa5Curva5Max = 8.0941 - 55.906 * percMax + 219.38 * (percMax * percMax) - 466.23 * (percMax * percMax * percMax) + 504.97 * (percMax * percMax * percMax * percMax) - 219.45 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.67 Then
                        faixa5Curva5Max = 1
                    End If
                    If CDbl(Txt_CMax.Text) <= 0.63 Then
                        faixa5Curva6Max = 9.0484 - 77.438 * percMax + 362.81 * (percMax * percMax) - 895.73 * (percMax * percMax * percMax) + 1101.9 * (percMax * percMax * percMax * percMax) - 532.49 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.63 Then
                        faixa5Curva6Max = 1
                    End If
                    FBMax = (faixa5Curva5Max + faixa5Curva6Max) / 2
                ElseIf FTMax >= 14.5 And FTMax < 15.5 And CDbl(Txt_CMax.Text) <= 0.63 Then
                    FBMax = 9.0484 - 77.438 * percMax + 362.81 * (percMax * percMax) - 895.73 * (percMax * percMax * percMax) + 1101.9 * (percMax * percMax * percMax * percMax) - 532.49 * (percMax * percMax * percMax * percMax * percMax)
                ElseIf FTMax >= 14.5 And FTMax < 15.5 And CDbl(Txt_CMax.Text) > 0.63 Then
                    FBMax = 1
                ElseIf FTMax >= 15.5 And FTMax < 17.5 Then
                    If CDbl(Txt_CMax.Text) <= 0.63 Then
                        faixa6Curva6Max = 9.0484 - 77.438 * percMax + 362.81 * (percMax * percMax) - 895.73 * (percMax * percMax * percMax) + 1101.9 * (percMax * percMax * percMax * percMax) - 532.49 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.63 Then
                        faixa6Curva6Max = 1
                    End If
                    If CDbl(Txt_CMax.Text) <= 0.59 Then
                        faixa6Curva7Max = 6.9212 - 48.238 * percMax + 207.29 * (percMax * percMax) - 507.17 * (percMax * percMax * percMax) + 644.04 * (percMax * percMax * percMax * percMax) - 328.39 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.59 Then
                        faixa6Curva7Max = 1
                    End If
                    FBMax = (faixa6Curva6Max + faixa6Curva7Max) / 2
                ElseIf FTMax >= 17.5 And FTMax < 18.5 And CDbl(Txt_CMax.Text) <= 0.59 Then
                    FBMax = 6.9212 - 48.238 * percMax + 207.29 * (percMax * percMax) - 507.17 * (percMax * percMax * percMax) + 644.04 * (percMax * percMax * percMax * percMax) - 328.39 * (percMax * percMax * percMax * percMax * percMax)
                ElseIf FTMax >= 17.5 And FTMax < 18.5 And CDbl(Txt_CMax.Text) > 0.59 Then
                    FBMax = 1
                ElseIf FTMax >= 18.5 And FTMax < 21.5 Then
                    If CDbl(Txt_CMax.Text) <= 0.59 Then
                        faixa7Curva7Max = 6.9212 - 48.238 * percMax + 207.29 * (percMax * percMax) - 507.17 * (percMax * percMax * percMax) + 644.04 * (percMax * percMax * percMax * percMax) - 328.39 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.59 Then
                        faixa7Curva7Max = 1
                    End If
                    If CDbl(Txt_CMax.Text) <= 0.55 Then
                        faixa7Curva8Max = 7.24 - 55.334 * percMax + 254.54 * (percMax * percMax) - 655.33 * (percMax * percMax * percMax) + 867.43 * (percMax * percMax * percMax * percMax) - 459.59 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.55 Then
                        faixa7Curva8Max = 1
                    End If
                    FBMax = (faixa7Curva7Max + faixa7Curva8Max) / 2
                ElseIf FTMax >= 21.5 And FTMax < 22.5 And CDbl(Txt_CMax.Text) <= 0.55 Then
                    FBMax = 7.24 - 55.334 * percMax + 254.54 * (percMax * percMax) - 655.33 * (percMax * percMax * percMax) + 867.43 * (percMax * percMax * percMax * percMax) - 459.59 * (percMax * percMax * percMax * percMax * percMax)
                ElseIf FTMax >= 21.5 And FTMax < 22.5 And CDbl(Txt_CMax.Text) > 0.55 Then
                    FBMax = 1
                ElseIf FTMax >= 22.5 And FTMax < 25.5 Then
                    If CDbl(Txt_CMax.Text) <= 0.55 Then
                        faixa8Curva8Max = 7.24 - 55.334 * percMax + 254.54 * (percMax * percMax) - 655.33 * (percMax * percMax * percMax) + 867.43 * (percMax * percMax * percMax * percMax) - 459.59 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.55 Then
                        faixa8Curva8Max = 1
                    End If
                    If CDbl(Txt_CMax.Text) <= 0.53 Then
                        faixa8Curva9Max = 7.116 - 56.58 * percMax + 273.62 * (percMax * percMax) - 740.01 * (percMax * percMax * percMax) + 1021.5 * (percMax * percMax * percMax * percMax) - 559.45 * (percMax * percMax * percMax * percMax * percMax)
                    ElseIf CDbl(Txt_CMax.Text) > 0.53 Then
                        faixa8Curva9Max = 1
                    End If
                    FBMax = (faixa8Curva8Max + faixa8Curva9Max) / 2
                ElseIf FTMax >= 25.5 And CDbl(Txt_CMax.Text) <= 0.53 Then
                    FBMax = 7.116 - 56.58 * percMax + 273.62 * (percMax * percMax) - 740.01 * (percMax * percMax * percMax) + 1021.5 * (percMax * percMax * percMax * percMax) - 559.45 * (percMax * percMax * percMax * percMax * percMax)
                ElseIf CDbl(Txt_CMax.Text) > 0.53 Then
                    ' As in the other chains, every FTMax meets a branch, so FBMax is assigned on
                    ' each run.
                    FBMax = 1
                End If

                ' DIbmmMax goes straight into the Max curve, without any display rounding.
                DIbmmMax = mmMax * FBMax
                ' In the all-upper-limit example, FBMax is 1 and DIbmmMax stays at about 25160 mm,
                ' past every cutoff.
                DIbpolMax = polMax * FBMax

                ' The per*Max members are loaded again. Only percMax enters inicialMax and
                ' martMax.
                If txt_C.Text <> "" And txt_Si.Text <> "" And txt_Mg.Text <> "" And txt_Ni.Text <> "" And txt_Cr.Text <> "" And txt_Mo.Text <> "" And txt_Cu.Text <> "" And txt_V.Text <> "" And txt_Zr.Text <> "" Then

                    'origem coeficientes Padronizado
                    percMax = Txt_CMax.Text
                    ' The test just above reads the nominal boxes. The Max gate already required
                    ' them to be non-empty, and nothing in between clears them, so this block runs
                    ' whenever the pass gets this far.
                    persiMax = Txt_SiMax.Text
                    permgMax = Txt_MgMax.Text
                    perniMax = Txt_NiMax.Text
                    percrMax = Txt_CrMax.Text
                    permoMax = Txt_MoMax.Text
                    percuMax = Txt_CuMax.Text
                    pervMax = Txt_VMax.Text
                    perzrMax = Txt_ZrMax.Text

                    'Para Grao 32
                    inicialMax = 33.087 + 50.723 * percMax + 33.662 * (percMax * percMax) - 2.7048 * (percMax * percMax * percMax) - 107.02 * (percMax * percMax * percMax * percMax) + 43.523 * (percMax * percMax * percMax * percMax * percMax)
                    ' At 0.90 carbon, inicialMax just above is ≈ 59.52, and martMax ≈ 21.93 +
                    ' 24.438 + 183.781 − 522.817 + 628.941 − 290.078 ≈ 46.19.
                    martMax = 21.93 + 27.153 * percMax + 226.89 * (percMax * percMax) - 717.17 * (percMax * percMax * percMax) + 958.62 * (percMax * percMax * percMax * percMax) - 491.25 * (percMax * percMax * percMax * percMax * percMax)
                End If

                'Máximo
                ft88Max = DIbmmMax
                ' ft00Max is inicialMax without rounding.
                ft00Max = inicialMax

                ' The same cutoffs as the nominal and Min curves are applied to DIbmmMax. A larger
                ' Max diameter pushes more of the early points past their cutoffs, and those
                ' points then equal point 0.
                If DIbmmMax <= 65 Then
                    ' In the all-upper-limit example DIbmmMax exceeds 167.5. ft1Max to ft8Max are
                    ' then all 1, and pj1Max to pj8Max all equal pj0Max ≈ 59.52.
                    ft1Max = -7.4491 + 0.865852 * ft88Max - 0.0344068 * (ft88Max * ft88Max) + 0.000671203 * (ft88Max * ft88Max * ft88Max) - 6.46154E-06 * (ft88Max * ft88Max * ft88Max * ft88Max) + 2.46154E-08 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max)
                ElseIf DIbmmMax > 65 Then
                    ' The two tests are opposites, so ft1Max is always assigned.
                    ft1Max = 1
                End If

                If DIbmmMax <= 77.5 Then
                    ft2Max = -0.0786266 + 0.192924 * ft88Max - 0.00833546 * (ft88Max * ft88Max) + 0.000155518 * (ft88Max * ft88Max * ft88Max) - 1.35556E-06 * (ft88Max * ft88Max * ft88Max * ft88Max) + 4.54711E-09 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max)
                ElseIf DIbmmMax > 77.5 Then
                    ft2Max = 1
                End If

                If DIbmmMax <= 97.5 Then
                    ft3Max = 17.3759 - 0.917265 * ft88Max + 0.0207515 * (ft88Max * ft88Max) - 0.000235993 * (ft88Max * ft88Max * ft88Max) + 1.34895E-06 * (ft88Max * ft88Max * ft88Max * ft88Max) - 3.10646E-09 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max)
                ElseIf DIbmmMax > 97.5 Then
                    ft3Max = 1
                End If

                If DIbmmMax <= 130 Then
                    ft4Max = 12.401 - 0.46868 * ft88Max + 0.0076767 * (ft88Max * ft88Max) - 6.19712E-05 * (ft88Max * ft88Max * ft88Max) + 2.45123E-07 * (ft88Max * ft88Max * ft88Max * ft88Max) - 3.78588E-10 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max)
                ElseIf DIbmmMax > 130 Then
                    ft4Max = 1
                End If

                If DIbmmMax <= 145.0 Then
                    ft5Max = 11.6875 - 0.36703 * ft88Max + 0.00494941 * (ft88Max * ft88Max) - 3.23202E-05 * (ft88Max * ft88Max * ft88Max) + 1.00462E-07 * (ft88Max * ft88Max * ft88Max * ft88Max) - 1.15393E-10 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max)
                ElseIf DIbmmMax > 145.0 Then
                    ft5Max = 1
                End If

                If DIbmmMax <= 150.0 Then
                    ft6Max = 10.488 - 0.274123 * ft88Max + 0.00292721 * (ft88Max * ft88Max) - 1.31351E-05 * (ft88Max * ft88Max * ft88Max) + 1.64929E-08 * (ft88Max * ft88Max * ft88Max * ft88Max) + 2.31368E-11 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max)
                ElseIf DIbmmMax > 150.0 Then
                    ft6Max = 1
                End If

                If DIbmmMax <= 157.5 Then
                    ft7Max = 10.227 - 0.238757 * ft88Max + 0.00217091 * (ft88Max * ft88Max) - 6.49911E-06 * (ft88Max * ft88Max * ft88Max) - 1.02394E-08 * (ft88Max * ft88Max * ft88Max * ft88Max) + 6.42594E-11 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max)
                ElseIf DIbmmMax > 157.5 Then
                    ft7Max = 1
                End If

                If DIbmmMax <= 167.5 Then
                    ft8Max = 12.0019 - 0.289503 * ft88Max + 0.00321898 * (ft88Max * ft88Max) - 1.87998E-05 * (ft88Max * ft88Max * ft88Max) + 5.73608E-08 * (ft88Max * ft88Max * ft88Max * ft88Max) - 7.29343E-11 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max)
                ElseIf DIbmmMax > 167.5 Then
                    ft8Max = 1
                End If

                ' ft9Max to ft14Max have no cutoff and are evaluated at any DIbmmMax, however
                ' large.
                ft9Max = 12.7759 - 0.267261 * ft88Max + 0.00240278 * (ft88Max * ft88Max) - 1.00713E-05 * (ft88Max * ft88Max * ft88Max) + 1.72914E-08 * (ft88Max * ft88Max * ft88Max * ft88Max) - 4.94824E-12 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max)

                ft10Max = 11.4394 - 0.17577 * ft88Max + 0.000641712 * (ft88Max * ft88Max) + 5.14585E-06 * (ft88Max * ft88Max * ft88Max) - 4.4737E-08 * (ft88Max * ft88Max * ft88Max * ft88Max) + 9.20061E-11 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max)

                ft11Max = 10.0009 - 0.099856 * ft88Max - 0.000621697 * (ft88Max * ft88Max) + 1.4892E-05 * (ft88Max * ft88Max * ft88Max) - 8.07801E-08 * (ft88Max * ft88Max * ft88Max * ft88Max) + 1.4357E-10 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max)

                ft12Max = 21.5687 - 0.57096 * ft88Max + 0.00707779 * (ft88Max * ft88Max) - 4.71456E-05 * (ft88Max * ft88Max * ft88Max) + 1.64959E-07 * (ft88Max * ft88Max * ft88Max * ft88Max) - 2.39499E-10 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max)

                ft13Max = 43.7678 - 1.47943 * ft88Max + 0.02180008 * (ft88Max * ft88Max) - 0.000164441 * (ft88Max * ft88Max * ft88Max) + 6.24269E-07 * (ft88Max * ft88Max * ft88Max * ft88Max) - 9.47543E-10 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max)

                ft14Max = 47.0305 - 1.565 * ft88Max + 0.0226057 * (ft88Max * ft88Max) - 0.00016697 * (ft88Max * ft88Max * ft88Max) + 6.21257E-07 * (ft88Max * ft88Max * ft88Max * ft88Max) - 9.26214E-10 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max)

                ' pj0Max is point 0. Each later point divides it by its divisor, as in the other
                ' two passes.
                pj0Max = ft00Max
                ' pj0Max holds ft00Max unchanged. Each quotient is kept only in its member, and
                ' the form is not written here.
                pj1Max = ft00Max / ft1Max
                pj2Max = ft00Max / ft2Max
                pj3Max = ft00Max / ft3Max
                pj4Max = ft00Max / ft4Max
                pj5Max = ft00Max / ft5Max
                pj6Max = ft00Max / ft6Max
                pj7Max = ft00Max / ft7Max
                pj8Max = ft00Max / ft8Max
                pj9Max = ft00Max / ft9Max
                pj10Max = ft00Max / ft10Max
                pj11Max = ft00Max / ft11Max
                pj12Max = ft00Max / ft12Max
                pj13Max = ft00Max / ft13Max
                pj14Max = ft00Max / ft14Max

                ' txt_fant receives the nominal mm, the diameter before FB (17.02 in the example).
                ' It is written only when the Max pass gets this far, and it is not formatted.
                txt_fant.Text = mm

            Else
                MsgBox("Existe campos em branco! Por favor preencher os dados corretamente!")
                Txt_CMax.Focus()
                ' This branch is reached when a nominal or Max box is blank at the gate. Only
                ' polMax, mmMax and inicialMax return to 0. FBMax, DIbmmMax and the pj*Max points
                ' keep the values of the last Max pass that completed, and txt_fant is not
                ' written.
                polMax = 0
                mmMax = 0
                inicialMax = 0
            End If
        End If


    End Sub

End Class
