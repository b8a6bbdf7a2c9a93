Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Imaging
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs three passes over the same formulas: nominal, minimum and maximum composition. Each
    ''' pass does range checks, one multiplying factor per element, DI as their product, DI in mm,
    ''' initial hardness from carbon, and a hardness for each position. Only the nominal pass writes
    ''' results to text boxes; the other two leave theirs in the Min and Max variables.
    ''' </summary>
    Private Sub Btt_calcular_Click(sender As Object, e As EventArgs) Handles Btt_calcular.Click

        'Para o campo nominal
        If Not IsNumeric(txt_C.Text) Or Not IsNumeric(txt_Si.Text) Or Not IsNumeric(txt_Mg.Text) Or Not IsNumeric(txt_Ni.Text) Or Not IsNumeric(txt_Cr.Text) Or Not IsNumeric(txt_Mo.Text) Or Not IsNumeric(txt_Cu.Text) Or Not IsNumeric(txt_V.Text) Or Not IsNumeric(txt_Zr.Text) Or Not IsNumeric(Txt_Cmin.Text) Or Not IsNumeric(Txt_SiMin.Text) Or Not IsNumeric(Txt_MgMin.Text) Or Not IsNumeric(Txt_NiMin.Text) Or Not IsNumeric(Txt_CrMin.Text) Or Not IsNumeric(Txt_MoMin.Text) Or Not IsNumeric(Txt_CuMin.Text) Or Not IsNumeric(Txt_VMin.Text) Or Not IsNumeric(Txt_ZrMin.Text) Or Not IsNumeric(Txt_CMax.Text) Or Not IsNumeric(Txt_SiMax.Text) Or Not IsNumeric(Txt_MgMax.Text) Or Not IsNumeric(Txt_NiMax.Text) Or Not IsNumeric(Txt_CrMax.Text) Or Not IsNumeric(Txt_MoMax.Text) Or Not IsNumeric(Txt_CuMax.Text) Or Not IsNumeric(Txt_VMax.Text) Or Not IsNumeric(Txt_ZrMax.Text) Then
            ' Any of the 27 boxes empty, or holding no number such as a lone comma, stops the
            ' nominal pass. Converting such text for the comparisons below would raise an
            ' InvalidCastException.
            MsgBox("Existe campos em branco! Por favor preencher os dados corretamente!")
            txt_C.Focus()
        Else

            ' Comparing a Text string with a number makes VB convert the text to Double under the
            ' current culture, so "0,25" reads as 0.25 on a comma-decimal system. Text that is not
            ' a number raises an InvalidCastException here. The test above keeps empty and
            ' non-numeric text out of these first comparisons.
            If Txt_Cmin.Text < 0.01 Or Txt_CMax.Text > 0.9 Then
                ' This literal spans two source lines, so the message includes the line break and
                ' the indentation spaces.
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C) Minima e Máxima não devem 
                        ultrapassar seus limites de 0,01% á 0,90% respectivamente!")
                ' Both boxes are cleared even when only one of them is out of range. The emptied
                ' boxes then make the blank test of the minimum and maximum passes true.
                Txt_Cmin.Text = ""
                Txt_CMax.Text = ""
                ' Every failed check moves focus. When several fail, the last Focus call wins, so
                ' focus ends on the latest failing element in this order.
                Txt_Cmin.Focus()
            End If
            If Txt_SiMin.Text < 0.01 Or Txt_SiMax.Text > 2 Then
                ' As with carbon, the literal spans two lines and carries the line break and
                ' spaces into the message.
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Silicio(Si) Minima e Máxima não devem ultrapassar
                        seus limites de 0,01% á 2,00% respectivamente!")
                Txt_SiMin.Text = ""
                Txt_SiMax.Text = ""
                Txt_SiMin.Focus()
            End If
            If Txt_MgMin.Text < 0.01 Or Txt_MgMax.Text > 1.95 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mg) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 1,95% respectivamente!")
                Txt_MgMin.Text = ""
                Txt_MgMax.Text = ""
                Txt_MgMin.Focus()
            End If
            If Txt_NiMin.Text < 0.01 Or Txt_NiMax.Text > 3.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 3,50% respectivamente!")
                Txt_NiMin.Text = ""
                Txt_NiMax.Text = ""
                Txt_NiMin.Focus()
            End If
            If Txt_CrMin.Text < 0.01 Or Txt_CrMax.Text > 2.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 2,50% respectivamente!")
                Txt_CrMin.Text = ""
                Txt_CrMax.Text = ""
                Txt_CrMin.Focus()
            End If
            ' Minimum Mo, Cu, V and Zr may be 0, while C, Si, Mn, Ni and Cr need at least 0.01.
            If Txt_MoMin.Text < 0 Or Txt_MoMax.Text > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) Máxima não devem ultrapassar o limite de 0,55%!")
                Txt_MoMin.Text = ""
                Txt_MoMax.Text = ""
                Txt_MoMin.Focus()
            End If
            If Txt_CuMin.Text < 0 Or Txt_CuMax.Text > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) Máxima não devem ultrapassar o limite de 0,55%!")
                Txt_CuMin.Text = ""
                Txt_CuMax.Text = ""
                Txt_CuMin.Focus()
            End If
            If Txt_VMin.Text < 0 Or Txt_VMax.Text > 0.2 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) Máxima não devem ultrapassar o limite de 0,20%!")
                Txt_VMin.Text = ""
                Txt_VMax.Text = ""
                Txt_VMin.Focus()
            End If
            If Txt_ZrMin.Text < 0 Or Txt_ZrMax.Text > 0.25 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) Máxima não devem ultrapassar o limite de 0,25%!")
                Txt_ZrMin.Text = ""
                Txt_ZrMax.Text = ""
                Txt_ZrMin.Focus()
            End If

            'verificação minima
            If txt_C.Text < 0.01 Or txt_C.Text > 0.9 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C) não deve ultrapassar o limite de 0,01% á 0,90%!")
                txt_C.Text = ""
                txt_C.Focus()
            End If
            If txt_Si.Text < 0.01 Or txt_Si.Text > 2 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, A porcentagem de Silicio(Si) não deve ultrapassar o limite de 0,01% á 2,00%!")
                txt_Si.Text = ""
                txt_Si.Focus()
            End If
            If txt_Mg.Text < 0.01 Or txt_Mg.Text > 1.95 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mn) não deve ultrapassar o limite de 0,01% á 1,95%!")
                txt_Mg.Text = ""
                txt_Mg.Focus()
            End If
            If txt_Ni.Text < 0.01 Or txt_Ni.Text > 3.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni) não deve ser nula ou ultrapassar o limite de 3,50%!")
                txt_Ni.Text = ""
                txt_Ni.Focus()
            End If
            If txt_Cr.Text < 0.01 Or txt_Cr.Text > 2.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr) não deve ultrapassar o limite de 2,50%!")
                txt_Cr.Text = ""
                txt_Cr.Focus()
            End If
            If txt_Mo.Text < 0 Or txt_Mo.Text > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) não deve ultrapassar o limite de 0,55% !")
                txt_Mo.Text = ""
                txt_Mo.Focus()
            End If
            ' Cu, V and Zr get only an upper limit here, so a nominal 0 is accepted, as it is for
            ' Mo above.
            If txt_Cu.Text > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) não deve ultrapassar o limite de 0,55%!")
                txt_Cu.Text = ""
                txt_Cu.Focus()
            End If
            If txt_V.Text > 0.2 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) não deve ultrapassar o limite de 0,20%!")
                txt_V.Text = ""
                txt_V.Focus()
            End If
            If txt_Zr.Text > 0.25 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) não deve ultrapassar o limite de 0,25%!")
                txt_Zr.Text = ""
                txt_Zr.Focus()
            End If

            '1) calculo do fator multiplicador

            'Conforme o criterio estabelecido na Norma ASTM A255-10 tem alguns criterios a serem observados
            'entre eles é somente calcular as porcentagens preenchidas de quimica.

            If txt_C.Text <> "" And txt_Si.Text <> "" And txt_Mg.Text <> "" And txt_Ni.Text <> "" And txt_Cr.Text <> "" And txt_Mo.Text <> "" And txt_Cu.Text <> "" And txt_V.Text <> "" And txt_Zr.Text <> "" Then

                ' Assigning Text to these variables converts the text under the current culture.
                ' The guard above has just confirmed that none of these boxes was emptied by the
                ' checks.
                perc = txt_C.Text
                persi = txt_Si.Text
                permg = txt_Mg.Text
                perni = txt_Ni.Text
                percr = txt_Cr.Text
                permo = txt_Mo.Text
                percu = txt_Cu.Text
                perv = txt_V.Text
                perzr = txt_Zr.Text

                '0,06% < C <0,39%=Fmc=0,54*%C
                '0,39% < C <0,55%=Fmc=0,171+0,001*%C+0,265*%C2 ²
                '0,55% < C <0,65%=Fmc=0,115+0,268*%C-0,038*%C2 ²
                '0,65% < C <0,75%=Fmc=0,143+0,2*%C-0,038*%C2 ²
                '0,75% < C <0,90%=Fmc=0,062+0,409*%C-0,135*%C2 ²

                'verificar se a porcentagem de carbono(%C) varia no intervalo de 0.06% < C < 0.90%.
                If perc <= 0.39 Then
                    ' Example: 0.20% C gives 0.108. This branch has no lower bound; the 0.01
                    ' minimum comes from the range check above.
                    fmc = perc * 0.54
                    ' The raw value is written and at once replaced by "N3" text: three decimals
                    ' with the culture's group separator. Only the second assignment is seen.
                    txt_fmC.Text = fmc
                    txt_fmC.Text = String.Format("{0:N3}", fmc)

                ElseIf perc > 0.39 And perc <= 0.55 Then
                    ' Example: 0.40% C gives 0.171 + 0.0004 + 0.0424 = 0.2138. At 0.39 this gives
                    ' 0.2117 against 0.2106 from the linear branch, so the two branches nearly
                    ' meet.
                    fmc = 0.171 + (0.001 * perc) + (0.265 * (perc * perc))
                    txt_fmC.Text = fmc
                    txt_fmC.Text = String.Format("{0:N3}", fmc)

                ElseIf perc > 0.55 And perc <= 0.65 Then
                    ' Each branch covers values above its lower limit up to and including its
                    ' upper limit, so exactly 0.55 takes the branch above. Example: 0.60% gives
                    ' 0.2621. At 0.55 this gives 0.2509 against 0.2517 from the branch above.
                    fmc = 0.115 + (0.268 * perc) - (0.038 * (perc * perc))
                    txt_fmC.Text = fmc
                    txt_fmC.Text = String.Format("{0:N3}", fmc)

                ElseIf perc > 0.65 And perc <= 0.75 Then
                    ' Example: 0.70% gives 0.283. At 0.65 this gives 0.273 against 0.2731 from the
                    ' branch above, so the steps join.
                    fmc = 0.143 + (0.2 * perc)
                    txt_fmC.Text = fmc
                    txt_fmC.Text = String.Format("{0:N3}", fmc)

                ElseIf perc > 0.75 And perc <= 0.9 Then
                    ' Example: 0.80% gives 0.062 + 0.3272 − 0.0864 = 0.3028. At 0.75 this gives
                    ' 0.2928 against 0.293 from the branch above.
                    fmc = 0.062 + (0.409 * perc) - (0.135 * (perc * perc))
                    txt_fmC.Text = fmc
                    txt_fmC.Text = String.Format("{0:N3}", fmc)

                Else
                    ' Carbon above 0.90 ends here. fmc is not assigned on this path, so the
                    ' product below uses the value fmc already held.
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C) não deve ultrapassar o limite de 0,01% á 0,90%!")
                    txt_C.Text = ""
                    txt_C.Focus()
                End If

                '0,1% <Mn <1,2% =Fmmn=3,3333*%Mn+1
                '1,2% <Mn <1,95% =Fmmn=5,1*%Mn-1,12

                'verificar se a porcentagem de Manganês(%Mn) varia no intervalo de 0.01% < Mn < 1.95%.
                If permg <= 1.2 Then
                    ' Example: 0.80% Mn gives 3.667. Both branches give 5.0 at 1.20% (3.3333×1.2+1
                    ' and 5.1×1.2−1.12), so the curve is continuous there.
                    fmmg = (3.3333 * permg) + 1
                    txt_fmMg.Text = fmmg
                    txt_fmMg.Text = String.Format("{0:N3}", fmmg)

                ElseIf permg > 1.2 And permg <= 1.95 Then
                    fmmg = (5.1 * permg) - 1.12
                    txt_fmMg.Text = fmmg
                    txt_fmMg.Text = String.Format("{0:N3}", fmmg)

                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mg) não deve ultrapassar o limite de 0,01% á 1,95%!")
                    txt_Mg.Text = ""
                    txt_Mg.Focus()
                End If

                '0,1% <Si <2% =Fmsi=1+(0,7*%Si)

                'verificar se a porcentagem do Silicio(%Si) varia no intervalo de 0.01% < Si < 2.00%.
                If persi <= 2 Then
                    ' Example: 0.25% Si gives 1.175. Every factor of the form 1 + k×% is exactly 1
                    ' at 0%, so an absent element leaves the product unchanged.
                    fmsi = 1 + (0.7 * persi)
                    txt_fmSi.Text = fmsi
                    txt_fmSi.Text = String.Format("{0:N3}", fmsi)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Silicio(Si) não deve ultrapassar o limite de 0,01% á 2,00%!")
                    txt_Si.Text = ""
                    txt_Si.Focus()
                End If

                '0,1% <Ni <1,5% =Fmni=1+(0,363*%Ni)
                '1,5% <Ni <3,5% =Fmni=0,3211+)(1,4501*%Ni)-(0,6119*%Ni²)+(0,1253*%Ni³)
                'verificar se a porcentagem de Niquel(%Ni) varia no intervalo de 0.001% < Ni < 3.50%.
                If perni <= 1.5 Then
                    ' At 1.50% Ni this gives 1.5445, and the cubic below gives 1.5424, so the
                    ' branches meet within about 0.002.
                    fmni = 1 + (0.363 * perni)
                    txt_fmNi.Text = fmni
                    txt_fmNi.Text = String.Format("{0:N3}", fmni)
                ElseIf perni > 1.5 And perni <= 3.5 Then
                    ' Example: 3.00% Ni gives 0.3211 + 4.3503 − 5.5071 + 3.3831 = 2.5474.
                    fmni = 0.3211 + (1.4501 * perni) - (0.6119 * (perni * perni)) + (0.1253 * (perni * perni * perni))
                    txt_fmNi.Text = fmni
                    txt_fmNi.Text = String.Format("{0:N3}", fmni)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni) não deve ultrapassar o limite de 0,001 á 3,50%!")
                    txt_Ni.Text = ""
                    txt_Ni.Focus()
                End If

                '0,0001% <Cr <2,5% =Fmcr=1+(2,16*%Cr)
                'verificar se a porcentagem de Cromo(%Cr) varia no intervalo de 0.01% < Cr < 2.50%.
                If percr <= 2.5 Then
                    ' Example: 1.00% Cr gives 3.16, the strongest per-percent factor after Mo.
                    fmcr = 1 + (2.16 * percr)
                    txt_fmCr.Text = fmcr
                    txt_fmCr.Text = String.Format("{0:N3}", fmcr)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr) não deve ultrapassar o limite de 0,01 á 2,50%!")
                    txt_Cr.Text = ""
                    txt_Cr.Focus()
                End If

                '0% <Mo <0,55% =Fmmo=1+(3*%Mo)
                'verificar se a porcentagem de Molibdênio(%Mo) varia no intervalo de 0.00% < Mo < 0.55%.
                If permo <= 0.55 Then
                    ' Example: 0.20% Mo gives 1.60, and the 0.55% limit gives 2.65.
                    fmmo = 1 + (3 * permo)
                    txt_fmMo.Text = fmmo
                    txt_fmMo.Text = String.Format("{0:N3}", fmmo)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) não deve ultrapassar o limite de 0,55% !")
                    txt_Mo.Text = ""
                    txt_Mo.Focus()
                End If

                '0% <Cu <0,55% =Fmcu=1+(0,365*%Cu)
                'verificar se a porcentagem de Cobre(%Cu) varia no intervalo de 0.00% < Cu < 0.55%.
                If percu <= 0.55 Then
                    ' Example: 0.10% Cu gives 1.0365.
                    fmcu = 1 + (0.365 * percu)
                    txt_fmCu.Text = fmcu
                    txt_fmCu.Text = String.Format("{0:N3}", fmcu)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) não deve ultrapassar o limite de 0,55%!")
                    txt_Cu.Text = ""
                    txt_Cu.Focus()
                End If

                '0% <V <0,2% =Fmv=1+(1,73*%V)
                'verificar se a porcentagem de Vanadio(%V) varia no intervalo de 0.00% < V < 0.20%.
                If perv <= 2 Then
                    ' Example: 0.10% V gives 1.173.
                    fmv = 1 + (1.73 * perv)
                    txt_fmV.Text = fmv
                    txt_fmV.Text = String.Format("{0:N3}", fmv)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) não deve ultrapassar o limite de 0,20%!")
                    txt_V.Text = ""
                    txt_V.Focus()
                End If

                '0% <Zr <0,25% =Fmzr=1+(2,5*%Zr)
                'verificar se a porcentagem de Zircônio(%Zr) varia no intervalo de 0.00% < Zr < 0.25%.
                If perzr <= 0.25 Then
                    ' Example: 0.10% Zr gives 1.25, and 0% gives 1.
                    fmzr = 1 + (2.5 * perzr)
                    txt_fmZr.Text = fmzr
                    txt_fmZr.Text = String.Format("{0:N3}", fmzr)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) não deve ultrapassar o limite de 0,25%!")
                    txt_Zr.Text = ""
                    txt_Zr.Focus()
                End If

                'fatores multiplicadores de ideal e pol
                'Calculos
                pol = fmc * fmmg * fmsi * fmni * fmcr * fmmo * fmcu * fmv * fmzr
                ' pol above is the DI in inches, the product of the nine factors, so one zero
                ' factor zeroes it. Example: C 0.40 (0.2138) × Mn 0.80 (3.667) × Si 0.25 (1.175) ×
                ' Cr 1.00 (3.16) × Mo 0.20 (1.60) gives about 4.66 in when the other factors are
                ' near 1.
                txt_pol.Text = pol
                ' Only the box gets the "N2" text; pol itself keeps full precision for the mm
                ' division.
                txt_pol.Text = String.Format("{0:N2}", pol)

                'calculo de DI em mm
                '1 pol = 25.4 mm logo 1pol/25.4= 0.03937
                mm = pol / 0.03937
                ' mm above is pol divided by 0.03937. 1/0.03937 is about 25.4003, so this converts
                ' inches to millimetres: 2.00 in gives 50.80 mm, and 4.66 in gives about 118.4 mm.
                txt_mm.Text = mm
                ' This "N2" text, not the mm variable, is what the position divisors read below.
                txt_mm.Text = String.Format("{0:N2}", mm)

                '5) Calculo da porcentagem de Martensita no centro da barra
                If txt_C.Text <> "" And txt_Si.Text <> "" And txt_Mg.Text <> "" And txt_Ni.Text <> "" And txt_Cr.Text <> "" And txt_Mo.Text <> "" And txt_Cu.Text <> "" And txt_V.Text <> "" And txt_Zr.Text <> "" Then

                    '5) Calculo da porcentagem de Ferrita e Perlita no centro da barra
                    perc = txt_C.Text
                    persi = txt_Si.Text
                    permg = txt_Mg.Text
                    perni = txt_Ni.Text
                    percr = txt_Cr.Text
                    permo = txt_Mo.Text
                    percu = txt_Cu.Text
                    perv = txt_V.Text
                    perzr = txt_Zr.Text

                    'Observação e verificação de variaveis
                    'Obs1:A formula desta linha é valida para casos que apresentam %C > 0,29, não dando erro em grande parte dos casos experimentais.
                    'Obs2:Nota-se que as equações (199) e (200) para o Calculo do (start temperature,start temperature) martensiticos
                    ' são validos para os componentes C = 0,10-0,60%; Mn = 0,24-1,00%; Si = 0,17-0,34%; Ni = 0,02-2,50%; Cr = 0,02-1,50%; 
                    ' Mo = 0.03-0.25%; Cu = 0,01-0,05%.
                    'Porem essa formula se estendeu as outras por mostrar um bom resultado em outros casos testados, ex:

                    'Caso 1: % Ni é maior ou menor que os intervalos mencionados "utilizando tal equação como valida"
                    'Caso 2: Os elementos % V e/ou %Zr estão fora do intervalo e também está "utilizando tal equação como valida"
                    'Observa-se que a pratica do metalurgista "sistema de ações corretivas pós erro" é muito utilizado para casos pontuais que não se enquadre as equações "como validas para todos os casos".
                    'Ex: o que normalmente acontece é que é acrescentado outro metal de liga ou para então clientes ou para duplicação de lote de produção a fim de obter produtos conforme foram produzidos pela primeira vez e foram aprovados para o comercio.
                    '(199) Ms (“C”) = 539-(423)*(%C)-(30,4)*(%Mn)-(17,7)*(%Ni)-(12,1)*(%Cr)-(7,5)*(%Mo)     (°C).
                    '(200) ln (1800/(Ms+273)=(0,1126)*(%C)+(0,0138)*(%Mn)+(0,0123)*(%Si)+(0,0060)*(%Ni)+(0,0037)*(%Cr)+(0,0156)*(%Mo)+(0,0012)*(%Cu)+(0,5057)*(%V)-(0,7336)*(%Zr) “n” (201).
                    'Caso 3: Outra variação de caso é quando os componentes da liga é em mais termos, ex: B, Al, Ca, W, Vo, P

                    inicial = 33.087 + (50.723 * perc) + (33.662 * (perc * perc)) - (2.7048 * (perc * perc * perc)) - (107.02 * (perc * perc * perc * perc)) + (43.523 * (perc * perc * perc * perc * perc))
                    mart = 21.93 + (27.153 * perc) + (226.89 * (perc * perc)) - (717.17 * (perc * perc * perc)) + (958.62 * (perc * perc * perc * perc)) - (491.25 * (perc * perc * perc * perc * perc))
                    ' inicial above is a fifth-degree polynomial in carbon only. At 0.40% C it
                    ' gives about 56.3.
                    txt_inicial.Text = inicial
                    txt_inicial.Text = String.Format("{0:N3}", inicial)
                    ' mart depends on carbon only; at 0.40% C it is about 42.7. It is only
                    ' displayed: the position values divide the initial hardness, not this value.
                    txt_mart.Text = mart
                    txt_mart.Text = String.Format("{0:N3}", mart)
                Else
                    ' Reached when a factor check above emptied a nominal box.
                    txt_inicial.Text = ""
                    txt_mart.Text = ""
                End If
                ' ft88 is read back from the txt_mm text, which holds the "N2" string. The divisor
                ' polynomials below therefore see the DI in millimetres rounded to two decimals
                ' and parsed under the current culture. The minimum and maximum passes take mmMin
                ' and mmMax directly, unrounded, so the same composition can give slightly
                ' different divisors there.
                ft88 = txt_mm.Text
                ' ft00 is taken from the "N3" text, so it carries the three-decimal rounding of
                ' the initial hardness.
                ft00 = txt_inicial.Text
                ' txt_00 shows the initial hardness as position 0, the undivided value.
                txt_00.Text = ft00

                If txt_mm.Text <= 52.5 Then
                    '1/4
                    ft1 = 0.170547 + (0.173925 * ft88) - (0.0109281 * (ft88 * ft88)) + (0.000313863 * (ft88 * ft88 * ft88)) - (0.00000432086 * (ft88 * ft88 * ft88 * ft88)) + (0.0000000231674 * (ft88 * ft88 * ft88 * ft88 * ft88))
                ElseIf txt_mm.Text > 52.5 Then
                    ' Above 52.5 mm the divisor is fixed at 1, so the position labelled 1/4
                    ' reports the full initial hardness. The polynomial already gives about 1.014
                    ' at 50 mm, so the fixed value joins it closely.
                    ft1 = 1
                End If

                ' Each later position switches to a divisor of 1 at a larger DI: 105, 122.5, 135,
                ' 140, 147.5, 155 and 172.5 mm, in that order.
                If txt_mm.Text <= 105 Then
                    '1/2
                    ft2 = 3.03987 - (0.0855161 * ft88) + (0.00138048 * (ft88 * ft88)) - (0.00000998717 * (ft88 * ft88 * ft88)) + (0.0000000264963 * (ft88 * ft88 * ft88 * ft88)) + (0.00000000000546044 * (ft88 * ft88 * ft88 * ft88 * ft88))
                ElseIf txt_mm.Text > 105 Then
                    ft2 = 1
                End If

                If txt_mm.Text <= 122.5 Then
                    '3/4
                    ft3 = 4.32366 - (0.134451 * ft88) + (0.00228151 * (ft88 * ft88)) - (0.000019625 * (ft88 * ft88 * ft88)) + (0.0000000835338 * (ft88 * ft88 * ft88 * ft88)) - (0.000000000138456 * (ft88 * ft88 * ft88 * ft88 * ft88))
                ElseIf txt_mm.Text > 122.5 Then
                    ft3 = 1
                End If

                If txt_mm.Text <= 135 Then
                    '7/8
                    ft4 = 4.46324 - (0.0992003 * ft88) + (0.00119387 * (ft88 * ft88)) - (0.00000740686 * (ft88 * ft88 * ft88)) + (0.0000000226087 * (ft88 * ft88 * ft88 * ft88)) - (0.0000000000246815 * (ft88 * ft88 * ft88 * ft88 * ft88))
                ElseIf txt_mm.Text > 135 Then
                    ft4 = 1
                End If

                If txt_mm.Text <= 140 Then
                    '15/16
                    ft5 = 4.40915 - (0.0792024 * ft88) + (0.000674319 * (ft88 * ft88)) - (0.00000197223 * (ft88 * ft88 * ft88)) - (0.00000000321758 * (ft88 * ft88 * ft88 * ft88)) + (0.0000000000208025 * (ft88 * ft88 * ft88 * ft88 * ft88))

                ElseIf txt_mm.Text > 140 Then
                    ft5 = 1
                End If

                If txt_mm.Text <= 147.5 Then
                    '15/17
                    ft6 = 4.60261 - (0.0820023 * ft88) + (0.000718416 * (ft88 * ft88)) - (0.000002528 * (ft88 * ft88 * ft88)) + (0.000000000230089 * (ft88 * ft88 * ft88 * ft88)) + (0.0000000000125368 * (ft88 * ft88 * ft88 * ft88 * ft88))

                ElseIf txt_mm.Text > 147.5 Then
                    ft6 = 1
                End If

                If txt_mm.Text <= 155 Then
                    '31/32
                    ft7 = 5.01595 - (0.0957696 * ft88) + (0.00095624 * (ft88 * ft88)) - (0.00000462213 * (ft88 * ft88 * ft88)) + (0.00000000892787 * (ft88 * ft88 * ft88 * ft88)) - (0.000000000000874859 * (ft88 * ft88 * ft88 * ft88 * ft88))
                ElseIf txt_mm.Text > 155 Then
                    ft7 = 1
                End If

                If txt_mm.Text <= 172.5 Then
                    '31/35
                    ft8 = 5.51133 - (0.10431 * ft88) + (0.00115299 * (ft88 * ft88)) - (0.00000751801 * (ft88 * ft88 * ft88)) + (0.0000000275126 * (ft88 * ft88 * ft88 * ft88)) - (0.00000000004311 * (ft88 * ft88 * ft88 * ft88 * ft88))
                ElseIf txt_mm.Text > 172.5 Then
                    ft8 = 1
                End If

                'exceeção de valores de ft88 minimo e maximo são compenstadas nos ft9, ft10, ft11, ft12 ,ft13 e ft14.

                '1
                ft9 = 6.15369 - (0.127486 * ft88) + (0.00157885 * (ft88 * ft88)) - (0.0000112233 * (ft88 * ft88 * ft88)) + (0.0000000421359 * (ft88 * ft88 * ft88 * ft88)) - (0.000000000064246 * (ft88 * ft88 * ft88 * ft88 * ft88))

                '1 1/4
                ft10 = 7.16001 - (0.171328 * ft88) + (0.0024282 * (ft88 * ft88)) - (0.0000191259 * (ft88 * ft88 * ft88)) + (0.000000076732 * (ft88 * ft88 * ft88 * ft88)) - (0.000000000121571 * (ft88 * ft88 * ft88 * ft88 * ft88))

                '1 1/2
                ft11 = 8.46964 - (0.229424 * ft88) + (0.00354915 * (ft88 * ft88)) - (0.0000297166 * (ft88 * ft88 * ft88)) + (0.000000124831 * (ft88 * ft88 * ft88 * ft88)) - (0.00000000020543 * (ft88 * ft88 * ft88 * ft88 * ft88))

                '1 3/4
                ft12 = 9.13657 - (0.252296 * ft88) + (0.00394419 * (ft88 * ft88)) - (0.0000333383 * (ft88 * ft88 * ft88)) + (0.000000141462 * (ft88 * ft88 * ft88 * ft88)) - (0.000000000235541 * (ft88 * ft88 * ft88 * ft88 * ft88))

                '2
                ft13 = 8.84696 - (0.223317 * ft88) + (0.00325787 * (ft88 * ft88)) - (0.000026293 * (ft88 * ft88 * ft88)) + (0.00000010819 * (ft88 * ft88 * ft88 * ft88)) - (0.000000000176244 * (ft88 * ft88 * ft88 * ft88 * ft88))

                '2 1/2
                ft14 = 8.10202 - (0.171039 * ft88) + (0.00212643 * (ft88 * ft88)) - (0.0000152754 * (ft88 * ft88 * ft88)) + (0.0000000578179 * (ft88 * ft88 * ft88 * ft88)) - (0.000000000087989 * (ft88 * ft88 * ft88 * ft88 * ft88))
                ' ft9 to ft14 above have no cap and are evaluated at every DI. ft00 is read again
                ' from the "N3" text, so all divisions below use the initial hardness rounded to
                ' three decimals.
                ft00 = txt_inicial.Text
                txt_00.Text = ft00
                txt_00.Text = String.Format("{0:N3}", ft00)


                'pj1
                'pj00 esta maior que pj00 primeiro valor dividido pelo segundo
                pj1 = (ft00 / ft1)
                ' Each position value pj is the initial hardness divided by that position's
                ' divisor, a polynomial in the DI in mm. Example: at 0.40% C the initial hardness
                ' is about 56.3, and a DI of 50 mm gives ft1 about 1.014, so pj1 is about 55.5. A
                ' divisor of 1 returns the initial hardness unchanged.
                txt_1.Text = pj1
                txt_1.Text = String.Format("{0:N3}", pj1)

                'pj2
                pj2 = (ft00 / ft2)
                txt_2.Text = pj2
                txt_2.Text = String.Format("{0:N3}", pj2)

                'pj3
                pj3 = (ft00 / ft3)
                txt_3.Text = pj3
                txt_3.Text = String.Format("{0:N3}", pj3)

                'pj4
                pj4 = (ft00 / ft4)
                txt_4.Text = pj4
                txt_4.Text = String.Format("{0:N3}", pj4)

                'pj5
                pj5 = (ft00 / ft5)
                txt_5.Text = pj5
                txt_5.Text = String.Format("{0:N3}", pj5)

                'pj6
                pj6 = (ft00 / ft6)
                txt_6.Text = pj6
                txt_6.Text = String.Format("{0:N3}", pj6)

                'pj7
                pj7 = (ft00 / ft7)
                txt_7.Text = pj7
                txt_7.Text = String.Format("{0:N3}", pj7)

                'pj8
                pj8 = (ft00 / ft8)
                txt_8.Text = pj8
                txt_8.Text = String.Format("{0:N3}", pj8)

                'pj9
                pj9 = (ft00 / ft9)
                txt_9.Text = pj9
                txt_9.Text = String.Format("{0:N3}", pj9)

                'pj10
                pj10 = (ft00 / ft10)
                txt_10.Text = pj10
                txt_10.Text = String.Format("{0:N3}", pj10)

                'pj11
                pj11 = (ft00 / ft11)
                txt_11.Text = pj11
                txt_11.Text = String.Format("{0:N3}", pj11)

                'pj12
                pj12 = (ft00 / ft12)
                txt_12.Text = pj12
                txt_12.Text = String.Format("{0:N3}", pj12)

                'pj13
                pj13 = (ft00 / ft13)
                txt_13.Text = pj13
                txt_13.Text = String.Format("{0:N3}", pj13)

                'pj14
                pj14 = (ft00 / ft14)
                txt_14.Text = pj14
                txt_14.Text = String.Format("{0:N3}", pj14)
            Else
                ' Reached when a nominal range check above emptied its box. The DI, mm and initial
                ' hardness boxes are cleared, so no earlier results stay on screen.
                MsgBox("Existe campos em branco! Por favor preencher os dados corretamente!")
                txt_C.Focus()
                txt_pol.Text = ""
                txt_mm.Text = ""
                txt_inicial.Text = ""
            End If

        End If

        'Para o campo minimo e maximo
        If Not IsNumeric(txt_C.Text) Or Not IsNumeric(txt_Si.Text) Or Not IsNumeric(txt_Mg.Text) Or Not IsNumeric(txt_Ni.Text) Or Not IsNumeric(txt_Cr.Text) Or Not IsNumeric(txt_Mo.Text) Or Not IsNumeric(txt_Cu.Text) Or Not IsNumeric(txt_V.Text) Or Not IsNumeric(txt_Zr.Text) Or Not IsNumeric(Txt_Cmin.Text) Or Not IsNumeric(Txt_SiMin.Text) Or Not IsNumeric(Txt_MgMin.Text) Or Not IsNumeric(Txt_NiMin.Text) Or Not IsNumeric(Txt_CrMin.Text) Or Not IsNumeric(Txt_MoMin.Text) Or Not IsNumeric(Txt_CuMin.Text) Or Not IsNumeric(Txt_VMin.Text) Or Not IsNumeric(Txt_ZrMin.Text) Or Not IsNumeric(Txt_CMax.Text) Or Not IsNumeric(Txt_SiMax.Text) Or Not IsNumeric(Txt_MgMax.Text) Or Not IsNumeric(Txt_NiMax.Text) Or Not IsNumeric(Txt_CrMax.Text) Or Not IsNumeric(Txt_MoMax.Text) Or Not IsNumeric(Txt_CuMax.Text) Or Not IsNumeric(Txt_VMax.Text) Or Not IsNumeric(Txt_ZrMax.Text) Then
            ' Reached when any of the 27 boxes is empty or holds no number, including a box
            ' emptied by a failed range check or factor check in the nominal pass. In that case
            ' both the minimum and the maximum passes are skipped as a whole.
            MsgBox("Existe campos em branco! Por favor preencher os dados corretamente!")
            txt_C.Focus()
            ' Clearing removes the nominal DI and initial hardness just shown, while txt_00 and
            ' txt_1 to txt_14 keep the values written above.
            txt_pol.Text = ""
            txt_mm.Text = ""
            txt_inicial.Text = ""
        Else

            'verificação minima
            If Txt_Cmin.Text < 0.01 Or Txt_CMax.Text > 0.9 Then
                ' The minimum pass repeats the first-pass limits on the minimum and maximum boxes,
                ' so the same out-of-range values raise the same messages a second time.
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 0,90% respectivamente!")
                Txt_Cmin.Text = ""
                Txt_CMax.Text = ""
                Txt_Cmin.Focus()
            End If
            If Txt_SiMin.Text < 0.01 Or Txt_SiMax.Text > 2 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Silicio(Si) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 2,00% respectivamente!")
                Txt_SiMin.Text = ""
                Txt_SiMax.Text = ""
                Txt_SiMin.Focus()
            End If
            If Txt_MgMin.Text < 0.01 Or Txt_MgMax.Text > 1.95 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mg) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 1,95% respectivamente!")
                Txt_MgMin.Text = ""
                Txt_MgMax.Text = ""
                Txt_MgMin.Focus()
            End If
            If Txt_NiMin.Text < 0.01 Or Txt_NiMax.Text > 3.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 3,50% respectivamente!")
                Txt_NiMin.Text = ""
                Txt_NiMax.Text = ""
                Txt_NiMin.Focus()
            End If
            If Txt_CrMin.Text < 0.01 Or Txt_CrMax.Text > 2.5 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 2,50% respectivamente!")
                Txt_CrMin.Text = ""
                Txt_CrMax.Text = ""
                Txt_CrMin.Focus()
            End If
            If Txt_MoMin.Text < 0 Or Txt_MoMax.Text > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) Máxima não devem ultrapassar o limite de 0,55%!")
                Txt_MoMin.Text = ""
                Txt_MoMax.Text = ""
                Txt_MoMin.Focus()
            End If
            If Txt_CuMin.Text < 0 Or Txt_CuMax.Text > 0.55 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) Máxima não devem ultrapassar o limite de 0,55%!")
                Txt_CuMin.Text = ""
                Txt_CuMax.Text = ""
                Txt_CuMin.Focus()
            End If
            If Txt_VMin.Text < 0 Or Txt_VMax.Text > 0.2 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) Máxima não devem ultrapassar o limite de 0,20%!")
                Txt_VMin.Text = ""
                Txt_VMax.Text = ""
                Txt_VMin.Focus()
            End If
            If Txt_ZrMin.Text < 0 Or Txt_ZrMax.Text > 0.25 Then
                MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) Máxima não devem ultrapassar o limite de 0,25%!")
                Txt_ZrMin.Text = ""
                Txt_ZrMax.Text = ""
                Txt_ZrMin.Focus()
            End If

            '1) calculo do fator multiplicador
            If txt_C.Text <> "" And txt_Si.Text <> "" And txt_Mg.Text <> "" And txt_Ni.Text <> "" And txt_Cr.Text <> "" And txt_Mo.Text <> "" And txt_Cu.Text <> "" And txt_V.Text <> "" And txt_Zr.Text <> "" Then

                ' The minimum pass repeats the nominal formulas on the Min boxes. Its results stay
                ' in the Min variables, and no text box is written.
                percMin = Txt_Cmin.Text
                persiMin = Txt_SiMin.Text
                permgMin = Txt_MgMin.Text
                perniMin = Txt_NiMin.Text
                percrMin = Txt_CrMin.Text
                permoMin = Txt_MoMin.Text
                percuMin = Txt_CuMin.Text
                pervMin = Txt_VMin.Text
                perzrMin = Txt_ZrMin.Text

                '0,06% < C <0,39%=Fmc=0,54*%C
                '0,39% < C <0,55%=Fmc=0,171+0,001*%C+0,265*%C2 ²
                '0,55% < C <0,65%=Fmc=0,115+0,268*%C-0,038*%C2 ²
                '0,65% < C <0,75%=Fmc=0,143+0,2*%C-0,038*%C2 ²
                '0,75% < C <0,90%=Fmc=0,062+0,409*%C-0,135*%C2 ²
                'verificar se a porcentagem de carbono(%C) varia no intervalo de 0.06% < C < 0.90%.
                If percMin <= 0.39 Then
                    fmcMin = percMin * 0.54

                ElseIf percMin > 0.39 And percMin <= 0.55 Then
                    fmcMin = 0.171 + (0.001 * percMin) + (0.265 * (percMin * percMin))

                ElseIf percMin > 0.55 And percMin <= 0.65 Then
                    fmcMin = 0.115 + (0.268 * percMin) - (0.038 * (percMin * percMin))

                ElseIf percMin > 0.65 And percMin <= 0.75 Then
                    fmcMin = 0.143 + (0.2 * percMin)

                ElseIf percMin > 0.75 And percMin <= 0.9 Then
                    fmcMin = 0.062 + (0.409 * percMin) - (0.135 * (percMin * percMin))
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C) não deve ultrapassar o limite de 0,01% á 0,90%!")
                    Txt_Cmin.Text = ""
                    Txt_Cmin.Focus()
                End If

                '0,1% <Mn <1,2% =Fmmn=3,3333*%Mn+1
                '1,2% <Mn <1,95% =Fmmn=5,1*%Mn-1,12
                'verificar se a porcentagem de Manganês(%Mn) varia no intervalo de 0.01% < Mn < 1.95%.
                If permgMin <= 1.2 Then
                    fmmgMin = (3.3333 * permgMin) + 1
                ElseIf permgMin > 1.2 And permgMin <= 1.95 Then
                    fmmgMin = (5.1 * permgMin) - 1.12
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mg) não deve ultrapassar o limite de 0,01% á 1,95%!")
                    Txt_MgMin.Text = ""
                    Txt_MgMin.Focus()
                End If

                '0,1% <Si <2% =Fmsi=1+(0,7*%Si)
                'verificar se a porcentagem de Silicio(%Si) varia no intervalo de 0.01% < Si < 2.00%.
                If persiMin <= 2 Then
                    fmsiMin = 1 + (0.7 * persiMin)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Silicio(Si) não deve ultrapassar o limite de 0,01% á 2,00%!")
                    Txt_SiMin.Text = ""
                    Txt_SiMin.Focus()
                End If

                '0,1% <Ni <1,5% =Fmni=1+(0,363*%Ni)
                '1,5% <Ni <3,5% =Fmni=0,3211+)(1,4501*%Ni)-(0,6119*%Ni²)+(0,1253*%Ni³)
                'verificar se a porcentagem de Niquel(%Ni) varia no intervalo de 0.001% < Ni < 3.50%.
                If perniMin <= 1.5 Then
                    fmniMin = 1 + (0.363 * perniMin)
                ElseIf perniMin > 1.5 And perniMin <= 3.5 Then
                    fmniMin = 0.3211 + (1.4501 * perniMin) - (0.6119 * (perniMin * perniMin)) + (0.1253 * (perniMin * perniMin * perniMin))
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni) não deve ultrapassar o limite de 0,001 á 3,50%!")
                    Txt_NiMin.Text = ""
                    Txt_NiMin.Focus()
                End If

                '0,0001% <Cr <2,5% =Fmcr=1+(2,16*%Cr)
                'verificar se a porcentagem de Cromo(%Cr) varia no intervalo de 0.01% < Cr < 2.50%.
                If percrMin <= 2.5 Then
                    fmcrMin = 1 + (2.16 * percrMin)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr) não deve ultrapassar o limite de 0,01 á 2,50%!")
                    Txt_CrMin.Text = ""
                    Txt_CrMin.Focus()
                End If

                '0% <Mo <0,55% =Fmmo=1+(3*%Mo)
                'verificar se a porcentagem de Molibdênio(%Mo) varia no intervalo de 0.00% < Mo < 0.55%.
                If permoMin <= 0.55 Then
                    fmmoMin = 1 + (3 * permoMin)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) não deve ultrapassar o limite de 0,55% !")
                    Txt_MoMin.Text = ""
                    Txt_MoMin.Focus()
                End If

                '0% <Cu <0,55% =Fmcu=1+(0,365*%Cu)
                'verificar se a porcentagem de Cobre(%Cu) varia no intervalo de 0.00% < Cu < 0.55%.
                If percuMin <= 0.55 Then
                    fmcuMin = 1 + (0.365 * percuMin)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) não deve ultrapassar o limite de 0,55%!")
                    Txt_CuMin.Text = ""
                    Txt_CuMin.Focus()
                End If

                '0% <V <0,2% =Fmv=1+(1,73*%V)
                'verificar se a porcentagem de Vanadio(%V) varia no intervalo de 0.00% < V < 0.20%.
                If pervMin <= 0.2 Then
                    fmvMin = 1 + (1.73 * pervMin)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) não deve ultrapassar o limite de 0,20%!")
                    Txt_VMin.Text = ""
                    Txt_VMin.Focus()
                End If

                '0% <Zr <0,25% =Fmzr=1+(2,5*%Zr)
                'verificar se a porcentagem de Zircônio(%Zr) varia no intervalo de 0.00% < Zr < 0.25%.
                If perzrMin <= 0.25 Then
                    fmzrMin = 1 + (2.5 * perzrMin)
                Else
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) não deve ultrapassar o limite de 0,25%!")
                    Txt_ZrMin.Text = ""
                    Txt_ZrMin.Focus()
                End If

                'Calculos
                polMin = fmcMin * fmmgMin * fmsiMin * fmniMin * fmcrMin * fmmoMin * fmcuMin * fmvMin * fmzrMin
                ' mmMin is kept unrounded, unlike the nominal mm, which is read back from its
                ' formatted box.
                mmMin = polMin / 0.03937

                '5) Calculo da porcentagem de Martensita no centro da barra
                If Txt_Cmin.Text <> "" And Txt_SiMin.Text <> "" And Txt_MgMin.Text <> "" And Txt_NiMin.Text <> "" And Txt_CrMin.Text <> "" And Txt_MoMin.Text <> "" And Txt_CuMin.Text <> "" And Txt_VMin.Text <> "" And Txt_ZrMin.Text <> "" Then
                    '5) Calculo da porcentagem de Ferrita e Perlita no centro da barra
                    percMin = Txt_Cmin.Text
                    persiMin = Txt_SiMin.Text
                    permgMin = Txt_MgMin.Text
                    perniMin = Txt_NiMin.Text
                    percrMin = Txt_CrMin.Text
                    permoMin = Txt_MoMin.Text
                    percuMin = Txt_CuMin.Text
                    pervMin = Txt_VMin.Text
                    perzrMin = Txt_ZrMin.Text

                    'Observação e verificação de variaveis
                    'Obs1:A formula desta linha é valida para casos que apresentam %C > 0,29, não dando erro em grande parte dos casos experimentais.
                    'Obs2:Nota-se que as equações (199) e (200) para o Calculo do (start temperature,start temperature) martensiticos
                    ' são validos para os componentes C = 0,10-0,60%; Mn = 0,24-1,00%; Si = 0,17-0,34%; Ni = 0,02-2,50%; Cr = 0,02-1,50%; 
                    ' Mo = 0.03-0.25%; Cu = 0,01-0,05%.
                    'Porem essa formula se estendeu as outras por mostrar um bom resultado em outros casos testados, ex:

                    'Caso 1: % Ni é maior ou menor que os intervalos mencionados "utilizando tal equação como valida"
                    'Caso 2: Os elementos % V e/ou %Zr estão fora do intervalo e também está "utilizando tal equação como valida"
                    'Observa-se que a pratica do metalurgista "sistema de ações corretivas pós erro" é muito utilizado para casos pontuais que não se enquadre as equações "como validas para todos os casos".
                    'Ex: o que normalmente acontece é que é acrescentado outro metal de liga ou para então clientes ou para duplicação de lote de produção a fim de obter produtos conforme foram produzidos pela primeira vez e foram aprovados para o comercio.

                    '(199) Ms (“C”) = 539-(423)*(%C)-(30,4)*(%Mn)-(17,7)*(%Ni)-(12,1)*(%Cr)-(7,5)*(%Mo)     (°C).
                    '(200) ln (1800/(Ms+273)=(0,1126)*(%C)+(0,0138)*(%Mn)+(0,0123)*(%Si)+(0,0060)*(%Ni)+(0,0037)*(%Cr)+(0,0156)*(%Mo)+(0,0012)*(%Cu)+(0,5057)*(%V)-(0,7336)*(%Zr) “n” (201).

                    'Caso 3: Outra variação de caso é quando os componentes da liga é em mais termos, ex: B, Al, Ca, W, Vo, P

                    inicialMin = 33.087 + (50.723 * percMin) + (33.662 * (percMin * percMin)) - (2.7048 * (percMin * percMin * percMin)) - (107.02 * (percMin * percMin * percMin * percMin)) + (43.523 * (percMin * percMin * percMin * percMin * percMin))
                    martMin = 21.93 + (27.153 * percMin) + (226.89 * (percMin * percMin)) - (717.17 * (percMin * percMin * percMin)) + (958.62 * (percMin * percMin * percMin * percMin)) - (491.25 * (percMin * percMin * percMin * percMin * percMin))
                End If
                ' ft88Min is mmMin directly, so the Min divisors can differ from the nominal ones
                ' in the second decimal of the DI.
                ft88Min = mmMin
                ' The divisor polynomials below use the same coefficients and caps as the nominal
                ' pass.
                ft00Min = inicialMin
                If mmMin <= 52.5 Then
                    '1/4
                    ft1Min = 0.170547 + (0.173925 * ft88Min) - (0.0109281 * (ft88Min * ft88Min)) + (0.000313863 * (ft88Min * ft88Min * ft88Min)) - (0.00000432086 * (ft88Min * ft88Min * ft88Min * ft88Min)) + (0.0000000231674 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min))
                ElseIf mmMin > 52.5 Then
                    ft1Min = 1
                End If
                If mmMin <= 105 Then
                    '1/2
                    ft2Min = 3.03987 - (0.0855161 * ft88Min) + (0.00138048 * (ft88Min * ft88Min)) - (0.00000998717 * (ft88Min * ft88Min * ft88Min)) + (0.0000000264963 * (ft88Min * ft88Min * ft88Min * ft88Min)) + (0.00000000000546044 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min))
                ElseIf mmMin > 105 Then
                    ft2Min = 1
                End If
                If mmMin <= 122.5 Then
                    '3/4
                    ft3Min = 4.32366 - (0.134451 * ft88Min) + (0.00228151 * (ft88Min * ft88Min)) - (0.000019625 * (ft88Min * ft88Min * ft88Min)) + (0.0000000835338 * (ft88Min * ft88Min * ft88Min * ft88Min)) - (0.000000000138456 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min))
                ElseIf mmMin > 122.5 Then
                    ft3Min = 1
                End If
                If mmMin <= 135 Then
                    '7/8
                    ft4Min = 4.46324 - (0.0992003 * ft88Min) + (0.00119387 * (ft88Min * ft88Min)) - (0.00000740686 * (ft88Min * ft88Min * ft88Min)) + (0.0000000226087 * (ft88Min * ft88Min * ft88Min * ft88Min)) - (0.0000000000246815 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min))
                ElseIf mmMin > 135 Then
                    ft4Min = 1
                End If
                If mmMin <= 140 Then
                    '15/16
                    ft5Min = 4.40915 - (0.0792024 * ft88Min) + (0.000674319 * (ft88Min * ft88Min)) - (0.00000197223 * (ft88Min * ft88Min * ft88Min)) - (0.00000000321758 * (ft88Min * ft88Min * ft88Min * ft88Min)) + (0.0000000000208025 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min))
                ElseIf mmMin > 140 Then
                    ft5Min = 1
                End If
                If mmMin <= 147.5 Then
                    '15/17
                    ft6Min = 4.60261 - (0.0820023 * ft88Min) + (0.000718416 * (ft88Min * ft88Min)) - (0.000002528 * (ft88Min * ft88Min * ft88Min)) + (0.000000000230089 * (ft88Min * ft88Min * ft88Min * ft88Min)) + (0.0000000000125368 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min))
                ElseIf mmMin > 147.5 Then
                    ft6Min = 1
                End If
                If mmMin <= 155 Then
                    '31/32
                    ft7Min = 5.01595 - (0.0957696 * ft88Min) + (0.00095624 * (ft88Min * ft88Min)) - (0.00000462213 * (ft88Min * ft88Min * ft88Min)) + (0.00000000892787 * (ft88Min * ft88Min * ft88Min * ft88Min)) - (0.000000000000874859 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min))
                ElseIf mmMin > 155 Then
                    ft7Min = 1
                End If
                If mmMin <= 172.5 Then
                    '31/35
                    ft8Min = 5.51133 - (0.10431 * ft88Min) + (0.00115299 * (ft88Min * ft88Min)) - (0.00000751801 * (ft88Min * ft88Min * ft88Min)) + (0.0000000275126 * (ft88Min * ft88Min * ft88Min * ft88Min)) - (0.00000000004311 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min))
                ElseIf mmMin > 172.5 Then
                    ft8Min = 1
                End If

                'exceeção de valores de ft88 minimo e maximo são compenstadas nos ft9, ft10, ft11, ft12 ,ft13 e ft14.

                '1
                ft9Min = 6.15369 - (0.127486 * ft88Min) + (0.00157885 * (ft88Min * ft88Min)) - (0.0000112233 * (ft88Min * ft88Min * ft88Min)) + (0.0000000421359 * (ft88Min * ft88Min * ft88Min * ft88Min)) - (0.000000000064246 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min))
                '1 1/4
                ft10Min = 7.16001 - (0.171328 * ft88Min) + (0.0024282 * (ft88Min * ft88Min)) - (0.0000191259 * (ft88Min * ft88Min * ft88Min)) + (0.000000076732 * (ft88Min * ft88Min * ft88Min * ft88Min)) - (0.000000000121571 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min))
                '1 1/2
                ft11Min = 8.46964 - (0.229424 * ft88Min) + (0.00354915 * (ft88Min * ft88Min)) - (0.0000297166 * (ft88Min * ft88Min * ft88Min)) + (0.000000124831 * (ft88Min * ft88Min * ft88Min * ft88Min)) - (0.00000000020543 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min))
                '1 3/4
                ft12Min = 9.13657 - (0.252296 * ft88Min) + (0.00394419 * (ft88Min * ft88Min)) - (0.0000333383 * (ft88Min * ft88Min * ft88Min)) + (0.000000141462 * (ft88Min * ft88Min * ft88Min * ft88Min)) - (0.000000000235541 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min))
                '2
                ft13Min = 8.84696 - (0.223317 * ft88Min) + (0.00325787 * (ft88Min * ft88Min)) - (0.000026293 * (ft88Min * ft88Min * ft88Min)) + (0.00000010819 * (ft88Min * ft88Min * ft88Min * ft88Min)) - (0.000000000176244 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min))
                '2 1/2
                ft14Min = 8.10202 - (0.171039 * ft88Min) + (0.00212643 * (ft88Min * ft88Min)) - (0.0000152754 * (ft88Min * ft88Min * ft88Min)) + (0.0000000578179 * (ft88Min * ft88Min * ft88Min * ft88Min)) - (0.000000000087989 * (ft88Min * ft88Min * ft88Min * ft88Min * ft88Min))

                'Read out
                'pj1 esta maior que pj0 primeiro valor dividido pelo segundo
                ft00Min = inicialMin
                ' pj0Min records the initial hardness as position 0, matching txt_00 in the
                ' nominal pass.
                pj0Min = ft00Min

                'pj1
                pj1Min = (ft00Min / ft1Min)

                'pj2
                pj2Min = (ft00Min / ft2Min)

                'pj3
                pj3Min = (ft00Min / ft3Min)

                'pj4
                pj4Min = (ft00Min / ft4Min)

                'pj5
                pj5Min = (ft00Min / ft5Min)

                'pj6
                pj6Min = (ft00Min / ft6Min)

                'pj7
                pj7Min = (ft00Min / ft7Min)

                'pj8
                pj8Min = (ft00Min / ft8Min)

                'pj9
                pj9Min = (ft00Min / ft9Min)

                'pj10
                pj10Min = (ft00Min / ft10Min)

                'pj11
                pj11Min = (ft00Min / ft11Min)

                'pj12
                pj12Min = (ft00Min / ft12Min)

                'pj13
                pj13Min = (ft00Min / ft13Min)

                'pj14
                pj14Min = (ft00Min / ft14Min)
            Else
                ' Reached when a nominal box is empty; the position values above are then not
                ' computed for the minimum composition.
                MsgBox("Existe campos em branco! Por favor preencher os dados corretamente!")
                Txt_Cmin.Focus()
            End If

            'Tomando as tolerancias quanto aos intervalos da Norma ASTM A255-10 do maximo de tolerância 

            If txt_C.Text = "" Or txt_Si.Text = "" Or txt_Mg.Text = "" Or txt_Ni.Text = "" Or txt_Cr.Text = "" Or txt_Mo.Text = "" Or txt_Cu.Text = "" Or txt_V.Text = "" Or txt_Zr.Text = "" Or Txt_CMax.Text = "" Or Txt_SiMax.Text = "" Or Txt_MgMax.Text = "" Or Txt_NiMax.Text = "" Or Txt_CrMax.Text = "" Or Txt_MoMax.Text = "" Or Txt_CuMax.Text = "" Or Txt_VMax.Text = "" Or Txt_ZrMax.Text = "" Or Txt_CMax.Text = "" Or Txt_SiMax.Text = "" Or Txt_MgMax.Text = "" Or Txt_NiMax.Text = "" Or Txt_CrMax.Text = "" Or Txt_MoMax.Text = "" Or Txt_CuMax.Text = "" Or Txt_VMax.Text = "" Or Txt_ZrMax.Text = "" Then
                ' This test covers the nominal and maximum boxes only. A Min box emptied by the
                ' minimum pass does not stop the maximum pass.
                MsgBox("Existe campos em branco! Por favor preencher os dados corretamente!")
                txt_C.Focus()
                txt_pol.Text = ""
                txt_mm.Text = ""
                txt_inicial.Text = ""
            Else

                'verificação minima
                If Txt_CMax.Text < 0.01 Or Txt_CMax.Text > 0.9 Then
                    ' Maximum boxes are checked at both ends here; for example, Txt_CMax must lie
                    ' between 0.01 and 0.90.
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C) Maxima e Máxima não devem ultrapassar seus limites de 0,01% á 0,90% respectivamente!")
                    Txt_CMax.Text = ""
                    Txt_CMax.Focus()
                End If
                If Txt_SiMax.Text < 0.01 Or Txt_SiMax.Text > 2 Then
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Silicio(Si) Maxima e Máxima não devem ultrapassar seus limites de 0,01% á 2,00% respectivamente!")
                    Txt_SiMax.Text = ""
                    Txt_SiMax.Focus()
                End If
                If Txt_MgMax.Text < 0.01 Or Txt_MgMax.Text > 1.95 Then
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mg) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 1,95% respectivamente!")
                    Txt_MgMax.Text = ""
                    Txt_MgMax.Focus()
                End If
                If Txt_NiMax.Text < 0.01 Or Txt_NiMax.Text > 3.5 Then
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni) Minima e Máxima não devem ultrapassar seus limites de 0,01% á 3,50% respectivamente!")
                    Txt_NiMax.Text = ""
                    Txt_NiMax.Focus()
                End If
                If Txt_CrMax.Text < 0.01 Or Txt_CrMax.Text > 2.5 Then
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr) Maxima e Máxima não devem ultrapassar seus limites de 0,01% á 2,50% respectivamente!")
                    Txt_CrMax.Text = ""
                    Txt_CrMax.Focus()
                End If
                If Txt_MoMax.Text < 0 Or Txt_MoMax.Text > 0.55 Then
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) Máxima não devem ultrapassar o limite de 0,55%!")
                    Txt_MoMax.Text = ""
                    Txt_MoMax.Focus()
                End If
                If Txt_CuMax.Text < 0 Or Txt_CuMax.Text > 0.55 Then
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) Máxima não devem ultrapassar o limite de 0,55%!")
                    Txt_CuMax.Text = ""
                    Txt_CuMax.Focus()
                End If
                If Txt_VMax.Text < 0 Or Txt_VMax.Text > 0.2 Then
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) Máxima não devem ultrapassar o limite de 0,20%!")
                    Txt_VMax.Text = ""
                    Txt_VMax.Focus()
                End If
                If Txt_ZrMax.Text < 0 Or Txt_ZrMax.Text > 0.25 Then
                    MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) Máxima não devem ultrapassar o limite de 0,25%!")
                    Txt_ZrMax.Text = ""
                    Txt_ZrMax.Focus()
                End If

                '1) calculo do fator multiplicador
                If Txt_CMax.Text <> "" And Txt_SiMax.Text <> "" And Txt_MgMax.Text <> "" And Txt_NiMax.Text <> "" And Txt_CrMax.Text <> "" And Txt_MoMax.Text <> "" And Txt_CuMax.Text <> "" And Txt_VMax.Text <> "" And Txt_ZrMax.Text <> "" Then
                    ' The maximum pass uses the same formulas on the Max boxes, and its results
                    ' stay in the Max variables.
                    percMax = Txt_CMax.Text
                    persiMax = Txt_SiMax.Text
                    permgMax = Txt_MgMax.Text
                    perniMax = Txt_NiMax.Text
                    percrMax = Txt_CrMax.Text
                    permoMax = Txt_MoMax.Text
                    percuMax = Txt_CuMax.Text
                    pervMax = Txt_VMax.Text
                    perzrMax = Txt_ZrMax.Text

                    '0,06% < C <0,39%=Fmc=0,54*%C
                    '0,39% < C <0,55%=Fmc=0,171+0,001*%C+0,265*%C2 ²
                    '0,55% < C <0,65%=Fmc=0,115+0,268*%C-0,038*%C2 ²
                    '0,65% < C <0,75%=Fmc=0,143+0,2*%C-0,038*%C2 ²
                    '0,75% < C <0,90%=Fmc=0,062+0,409*%C-0,135*%C2 ²
                    'verificar se a porcentagem de carbono(%C) varia no intervalo de 0.06% < C < 0.90%.
                    If percMax <= 0.39 Then
                        fmcMax = percMax * 0.54

                    ElseIf percMax > 0.39 And percMax <= 0.55 Then
                        fmcMax = 0.171 + (0.001 * percMax) + (0.265 * (percMax * percMax))

                    ElseIf percMax > 0.55 And percMax <= 0.65 Then
                        fmcMax = 0.115 + (0.268 * percMax) - (0.038 * (percMax * percMax))

                    ElseIf percMax > 0.65 And percMax <= 0.75 Then
                        fmcMax = 0.143 + (0.2 * percMax)

                    ElseIf percMax > 0.75 And percMax <= 0.9 Then
                        fmcMax = 0.062 + (0.409 * percMax) - (0.135 * (percMax * percMax))
                    Else
                        MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Carbono(C) não deve ultrapassar o limite de 0,01% á 0,90%!")
                        Txt_CMax.Text = ""
                        Txt_CMax.Focus()
                    End If

                    '0,1% <Mn <1,2% =Fmmn=3,3333*%Mn+1
                    '1,2% <Mn <1,95% =Fmmn=5,1*%Mn-1,12
                    'verificar se a porcentagem de Manganês(%Mn) varia no intervalo de 0.01% < Mn < 1.95%.
                    If permgMax <= 1.2 Then
                        fmmgMax = (3.3333 * permgMax) + 1
                    ElseIf permgMax > 1.2 And permgMax <= 1.95 Then
                        fmmgMax = (5.1 * permgMax) - 1.12
                    Else
                        MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Manganês(Mg) não deve ultrapassar o limite de 0,01% á 1,95%!")
                        Txt_MgMax.Text = ""
                        Txt_MgMax.Focus()
                    End If

                    '0,1% <Si <2% =Fmsi=1+(0,7*%Si)
                    'verificar se a porcentagem de Silicio(%Si) varia no intervalo de 0.01% < Si < 2.00%.
                    If persiMax <= 2 Then
                        fmsiMax = 1 + (0.7 * persiMax)
                    Else
                        MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Silicio(Si) não deve ultrapassar o limite de 0,01% á 2,00%!")
                        Txt_SiMax.Text = ""
                        Txt_SiMax.Focus()
                    End If

                    '0,1% <Ni <1,5% =Fmni=1+(0,363*%Ni)
                    '1,5% <Ni <3,5% =Fmni=0,3211+)(1,4501*%Ni)-(0,6119*%Ni²)+(0,1253*%Ni³)
                    'verificar se a porcentagem de Niquel(%Ni) varia no intervalo de 0.001% < Ni < 3.50%.
                    If perniMax <= 1.5 Then
                        fmniMax = 1 + (0.363 * perniMax)
                    ElseIf perniMax > 1.5 And perniMax <= 3.5 Then
                        fmniMax = 0.3211 + (1.4501 * perniMax) - (0.6119 * (perniMax * perniMax)) + (0.1253 * (perniMax * perniMax * perniMax))
                    Else
                        MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Niquel(Ni) não deve ultrapassar o limite de 0,001 á 3,50%!")
                        Txt_NiMax.Text = ""
                        Txt_NiMax.Focus()
                    End If

                    '0,0001% <Cr <2,5% =Fmcr=1+(2,16*%Cr)
                    'verificar se a porcentagem de Cromo(%Cr) varia no intervalo de 0.01% < Cr < 2.50%.
                    If percrMax <= 2.5 Then
                        fmcrMax = 1 + (2.16 * percrMax)
                    Else
                        MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cromo(Cr) não deve ultrapassar o limite de 0,01 á 2,50%!")
                        Txt_CrMax.Text = ""
                        Txt_CrMax.Focus()
                    End If

                    '0% <Mo <0,55% =Fmmo=1+(3*%Mo)
                    'verificar se a porcentagem de Molibdênio(%Mo) varia no intervalo de 0.00% < Mo < 0.55%.
                    If permoMax <= 0.55 Then
                        fmmoMax = 1 + (3 * permoMax)
                    Else
                        MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Molibdênio(Mo) não deve ultrapassar o limite de 0,55% !")
                        Txt_MoMax.Text = ""
                        Txt_MoMax.Focus()
                    End If

                    '0% <Cu <0,55% =Fmcu=1+(0,365*%Cu)
                    'verificar se a porcentagem de Cobre(%Cu) varia no intervalo de 0.00% < Cu < 0.55%.
                    If percuMax <= 0.55 Then
                        fmcuMax = 1 + (0.365 * percuMax)
                    Else
                        MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Cobre(Cu) não deve ultrapassar o limite de 0,55%!")
                        Txt_CuMax.Text = ""
                        Txt_CuMax.Focus()
                    End If

                    '0% <V <0,2% =Fmv=1+(1,73*%V)
                    'verificar se a porcentagem de Vanadio(%V) varia no intervalo de 0.00% < V < 0.20%.
                    If pervMax <= 0.2 Then
                        fmvMax = 1 + (1.73 * pervMax)
                    Else
                        MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Vanadio(V) não deve ultrapassar o limite de 0,20%!")
                        Txt_VMax.Text = ""
                        Txt_VMax.Focus()
                    End If

                    '0% <Zr <0,25% =Fmzr=1+(2,5*%Zr)
                    'verificar se a porcentagem de Zircônio(%Zr) varia no intervalo de 0.00% < Zr < 0.25%.
                    If perzrMax <= 0.25 Then
                        fmzrMax = 1 + (2.5 * perzrMax)
                    Else
                        MsgBox("ERRO! Conforme a Norma ASTM A255-10, a porcentagem de Zircônio(Zr) não deve ultrapassar o limite de 0,25%!")
                        Txt_ZrMax.Text = ""
                        Txt_ZrMax.Focus()
                    End If

                    'Calculos
                    polMax = fmcMax * fmmgMax * fmsiMax * fmniMax * fmcrMax * fmmoMax * fmcuMax * fmvMax * fmzrMax
                    ' mmMax above is kept unrounded, the same as mmMin.
                    mmMax = polMax / 0.03937

                    '5) Calculo da porcentagem de Ferrita e Perlita no centro da barra
                    'Obs1:A formula desta linha é valida para casos que apresentam %C > 0,29, não dando erro em grande parte dos casos experimentais.
                    'Obs2:Nota-se que as equações (199) e (200) para o Calculo do (start temperature,start temperature) martensiticos
                    ' são validos para os componentes C = 0,10-0,60%; Mn = 0,24-1,00%; Si = 0,17-0,34%; Ni = 0,02-2,50%; Cr = 0,02-1,50%; 
                    ' Mo = 0.03-0.25%; Cu = 0,01-0,05%.
                    'Porem essa formula se estendeu as outras por mostrar um bom resultado em outros casos testados, ex:

                    'Caso 1: % Ni é maior ou menor que os intervalos mencionados "utilizando tal equação como valida"
                    'Caso 2: Os elementos % V e/ou %Zr estão fora do intervalo e também está "utilizando tal equação como valida"
                    'Observa-se que a pratica do metalurgista "sistema de ações corretivas pós erro" é muito utilizado para casos pontuais que não se enquadre as equações "como validas para todos os casos".
                    'Ex: o que normalmente acontece é que é acrescentado outro metal de liga ou para então clientes ou para duplicação de lote de produção a fim de obter produtos conforme foram produzidos pela primeira vez e foram aprovados para o comercio.

                    '(199) Ms (“C”) = 539-(423)*(%C)-(30,4)*(%Mn)-(17,7)*(%Ni)-(12,1)*(%Cr)-(7,5)*(%Mo)     (°C).
                    '(200) ln (1800/(Ms+273)=(0,1126)*(%C)+(0,0138)*(%Mn)+(0,0123)*(%Si)+(0,0060)*(%Ni)+(0,0037)*(%Cr)+(0,0156)*(%Mo)+(0,0012)*(%Cu)+(0,5057)*(%V)-(0,7336)*(%Zr) “n” (201).

                    'Caso 3: Outra variação de caso é quando os componentes da liga é em mais termos, ex: B, Al, Ca, W, Vo, P
                    '1) Variaveis

                    If txt_C.Text <> "" And txt_Si.Text <> "" And txt_Mg.Text <> "" And txt_Ni.Text <> "" And txt_Cr.Text <> "" And txt_Mo.Text <> "" And txt_Cu.Text <> "" And txt_V.Text <> "" And txt_Zr.Text <> "" Then
                        percMax = Txt_CMax.Text
                        persiMax = Txt_SiMax.Text
                        permgMax = Txt_MgMax.Text
                        perniMax = Txt_NiMax.Text
                        percrMax = Txt_CrMax.Text
                        permoMax = Txt_MoMax.Text
                        percuMax = Txt_CuMax.Text
                        pervMax = Txt_VMax.Text
                        perzrMax = Txt_ZrMax.Text

                        inicialMax = 33.087 + (50.723 * percMax) + (33.662 * (percMax * percMax)) - (2.7048 * (percMax * percMax * percMax)) - (107.02 * (percMax * percMax * percMax * percMax)) + (43.523 * (percMax * percMax * percMax * percMax * percMax))
                        martMax = 21.93 + (27.153 * percMax) + (226.89 * (percMax * percMax)) - (717.17 * (percMax * percMax * percMax)) + (958.62 * (percMax * percMax * percMax * percMax)) - (491.25 * (percMax * percMax * percMax * percMax * percMax))
                    End If
                    ' ft88Max is mmMax directly, so the Max divisors use the unrounded DI.
                    ft88Max = mmMax
                    ft00Max = inicialMax
                    If mmMax <= 52.5 Then
                        '1/4
                        ft1Max = 0.170547 + (0.173925 * ft88Max) - (0.0109281 * (ft88Max * ft88Max)) + (0.000313863 * (ft88Max * ft88Max * ft88Max)) - (0.00000432086 * (ft88Max * ft88Max * ft88Max * ft88Max)) + (0.0000000231674 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max))
                    ElseIf mmMax > 52.5 Then
                        ft1Max = 1
                    End If
                    If mmMax <= 105 Then
                        '1/2
                        ft2Max = 3.03987 - (0.0855161 * ft88Max) + (0.00138048 * (ft88Max * ft88Max)) - (0.00000998717 * (ft88Max * ft88Max * ft88Max)) + (0.0000000264963 * (ft88Max * ft88Max * ft88Max * ft88Max)) + (0.00000000000546044 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max))
                    ElseIf mmMax > 105 Then
                        ft2Max = 1
                    End If
                    If mmMax <= 122.5 Then
                        '3/4
                        ft3Max = 4.32366 - (0.134451 * ft88Max) + (0.00228151 * (ft88Max * ft88Max)) - (0.000019625 * (ft88Max * ft88Max * ft88Max)) + (0.0000000835338 * (ft88Max * ft88Max * ft88Max * ft88Max)) - (0.000000000138456 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max))
                    ElseIf mmMax > 122.5 Then
                        ft3Max = 1
                    End If
                    If mmMax <= 135 Then
                        '7/8
                        ft4Max = 4.46324 - (0.0992003 * ft88Max) + (0.00119387 * (ft88Max * ft88Max)) - (0.00000740686 * (ft88Max * ft88Max * ft88Max)) + (0.0000000226087 * (ft88Max * ft88Max * ft88Max * ft88Max)) - (0.0000000000246815 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max))
                    ElseIf mmMax > 135 Then
                        ft4Max = 1
                    End If
                    If mmMax <= 140 Then
                        '15/16
                        ft5Max = 4.40915 - (0.0792024 * ft88Max) + (0.000674319 * (ft88Max * ft88Max)) - (0.00000197223 * (ft88Max * ft88Max * ft88Max)) - (0.00000000321758 * (ft88Max * ft88Max * ft88Max * ft88Max)) + (0.0000000000208025 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max))
                    ElseIf mmMax > 140 Then
                        ft5Max = 1
                    End If
                    If mmMax <= 147.5 Then
                        '15/17
                        ft6Max = 4.60261 - (0.0820023 * ft88Max) + (0.000718416 * (ft88Max * ft88Max)) - (0.000002528 * (ft88Max * ft88Max * ft88Max)) + (0.000000000230089 * (ft88Max * ft88Max * ft88Max * ft88Max)) + (0.0000000000125368 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max))
                    ElseIf mmMax > 147.5 Then
                        ft6Max = 1
                    End If
                    If mmMax <= 155 Then
                        '31/32
                        ft7Max = 5.01595 - (0.0957696 * ft88Max) + (0.00095624 * (ft88Max * ft88Max)) - (0.00000462213 * (ft88Max * ft88Max * ft88Max)) + (0.00000000892787 * (ft88Max * ft88Max * ft88Max * ft88Max)) - (0.000000000000874859 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max))
                    ElseIf mmMax > 155 Then
                        ft7Max = 1
                    End If
                    If mmMax <= 172.5 Then
                        '31/35
                        ft8Max = 5.51133 - (0.10431 * ft88Max) + (0.00115299 * (ft88Max * ft88Max)) - (0.00000751801 * (ft88Max * ft88Max * ft88Max)) + (0.0000000275126 * (ft88Max * ft88Max * ft88Max * ft88Max)) - (0.00000000004311 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max))
                    ElseIf mmMax > 172.5 Then
                        ft8Max = 1
                    End If

                    'exceeção de valores de ft88 minimo e maximo são compenstadas nos ft9, ft10, ft11, ft12 ,ft13 e ft14.

                    '1
                    ft9Max = 6.15369 - (0.127486 * ft88Max) + (0.00157885 * (ft88Max * ft88Max)) - (0.0000112233 * (ft88Max * ft88Max * ft88Max)) + (0.0000000421359 * (ft88Max * ft88Max * ft88Max * ft88Max)) - (0.000000000064246 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max))
                    '1 1/4
                    ft10Max = 7.16001 - (0.171328 * ft88Max) + (0.0024282 * (ft88Max * ft88Max)) - (0.0000191259 * (ft88Max * ft88Max * ft88Max)) + (0.000000076732 * (ft88Max * ft88Max * ft88Max * ft88Max)) - (0.000000000121571 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max))
                    '1 1/2
                    ft11Max = 8.46964 - (0.229424 * ft88Max) + (0.00354915 * (ft88Max * ft88Max)) - (0.0000297166 * (ft88Max * ft88Max * ft88Max)) + (0.000000124831 * (ft88Max * ft88Max * ft88Max * ft88Max)) - (0.00000000020543 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max))
                    '1 3/4
                    ft12Max = 9.13657 - (0.252296 * ft88Max) + (0.00394419 * (ft88Max * ft88Max)) - (0.0000333383 * (ft88Max * ft88Max * ft88Max)) + (0.000000141462 * (ft88Max * ft88Max * ft88Max * ft88Max)) - (0.000000000235541 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max))
                    '2
                    ft13Max = 8.84696 - (0.223317 * ft88Max) + (0.00325787 * (ft88Max * ft88Max)) - (0.000026293 * (ft88Max * ft88Max * ft88Max)) + (0.00000010819 * (ft88Max * ft88Max * ft88Max * ft88Max)) - (0.000000000176244 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max))
                    '2 1/2
                    ft14Max = 8.10202 - (0.171039 * ft88Max) + (0.00212643 * (ft88Max * ft88Max)) - (0.0000152754 * (ft88Max * ft88Max * ft88Max)) + (0.0000000578179 * (ft88Max * ft88Max * ft88Max * ft88Max)) - (0.000000000087989 * (ft88Max * ft88Max * ft88Max * ft88Max * ft88Max))

                    'Read out
                    'pj1 esta maior que pj0 primeiro valor dividido pelo segundo
                    ft00Max = inicialMax
                    ' pj0Max records the initial hardness as position 0 for the maximum
                    ' composition.
                    pj0Max = ft00Max

                    'pj1
                    pj1Max = (ft00Max / ft1Max)

                    'pj2
                    pj2Max = (ft00Max / ft2Max)

                    'pj3
                    pj3Max = (ft00Max / ft3Max)

                    'pj4
                    pj4Max = (ft00Max / ft4Max)

                    'pj5
                    pj5Max = (ft00Max / ft5Max)

                    'pj6
                    pj6Max = (ft00Max / ft6Max)

                    'pj7
                    pj7Max = (ft00Max / ft7Max)

                    'pj8
                    pj8Max = (ft00Max / ft8Max)

                    'pj9
                    pj9Max = (ft00Max / ft9Max)

                    'pj10
                    pj10Max = (ft00Max / ft10Max)

                    'pj11
                    pj11Max = (ft00Max / ft11Max)

                    'pj12
                    pj12Max = (ft00Max / ft12Max)

                    'pj13
                    pj13Max = (ft00Max / ft13Max)

                    'pj14
                    pj14Max = (ft00Max / ft14Max)
                Else
                    ' Reached when a nominal box is empty; the maximum position values are then
                    ' not computed.
                    MsgBox("Existe campos em branco! Por favor preencher os dados corretamente!")
                    Txt_CMax.Focus()
                End If
            End If
        End If
    End Sub

End Class
