' Builds a PDF report of a Jominy hardenability test from the values currently shown on this form
' and saves it where the user chooses. A single click handler checks six required text boxes, asks
' for a file path and then writes the document in a fixed top-to-bottom order: a header band with
' logo and titles, a sample-information table, an alloy-composition table, a table of hardness
' values per Jominy point, and a second page holding the form's chart image beside rotated summary
' text. Every value is read as text from the form's controls, so it appears in the PDF exactly as
' it stands in the control, with no parsing or recalculation. The document has to be opened before
' any content is added and closed at the end for the saved file to be a complete PDF.
Imports System.Windows.Forms.DataVisualization.Charting
Imports iTextSharp
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the report button is clicked. It only reads control text and the chart image and
    ''' never writes anything back to the form, so it can be clicked repeatedly to produce several
    ''' files.
    ''' </summary>
    Private Sub Btt_relatorio_Click(sender As Object, e As EventArgs) Handles Btt_relatorio.Click

        ' Only these six boxes are required. A box holding only spaces still passes because the
        ' test compares with the empty string. The composition, hardness and diameter boxes are
        ' not checked here and are printed as they stand, even when empty. If any required box is
        ' empty, control goes straight to the failure message at the end and no file dialog opens.
        If txt_T.Text <> "" And txt_fab.Text <> "" And txt_grao.Text <> "" And txt_id.Text <> "" And txt_n.Text <> "" And txt_serie.Text <> "" Then
            ' The single filter entry limits the dialog's file listing to PDF files. The path
            ' chosen here is the only place the output file name comes from.
            Dim sfd As SaveFileDialog = New SaveFileDialog() With {.Filter = "PDF Files|*.pdf", .FilterIndex = 0} ' Dialogo para salvar o arquivo 
            Dim filePath As String = String.Empty ' caminho do arquivo
            ' Cancelling or closing the dialog skips all PDF work and shows the "save later"
            ' message, so no file is created on disk in that case.
            If (sfd.ShowDialog() = DialogResult.OK) Then
                ' From here on the path is known to be non-empty, because the dialog returned OK.
                filePath = sfd.FileName

                ' Cria o documento
                Dim oDoc As Document = New Document(PageSize.A4, 15, 15, 15, 15)
                ' Cria o arquivo
                Dim pdf As PdfWriter = PdfWriter.GetInstance(oDoc, New FileStream(filePath, FileMode.Create))
                ' abre o doc para gravar
                oDoc.Open()

                ' Author, subject and title go into the PDF's document properties, not onto the
                ' printed page.
                oDoc.AddAuthor("Programa desenvolvido por Marina Exemplo Prado, aluna do curso de Técnologia em Manutenção Industrial")
                oDoc.AddSubject("Ensaio Jominy")
                oDoc.AddTitle("Curva Jominy de Temperabilidade Cálculada para aços ao Boro")

                ' The logo is taken from the project resources and passed through a GDI bitmap
                ' handle into a System.Drawing image, which iText can then load as PNG.
                Dim bitmap As Bitmap = My.Resources.logo1
                Dim hbmp As IntPtr = bitmap.GetHbitmap()
                Dim utilImage As System.Drawing.Image = System.Drawing.Image.FromHbitmap(hbmp)
                'adicionando logo à pagina
                Dim logoImage As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(utilImage, Imaging.ImageFormat.Png)
                ' Forces the logo into a 126 x 126 point square whatever the resource's own pixel
                ' size or aspect ratio.
                logoImage.ScaleAbsolute(126, 126)

                ' criando as variáveis que serão escritas no texto.
                Dim paragrafoNegrito As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.FontFamily.TIMES_ROMAN, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
                ' 20-point italic, used only for the main title line in the header.
                Dim paragrafoItalico As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.FontFamily.TIMES_ROMAN, 20, iTextSharp.text.Font.ITALIC, BaseColor.BLACK)
                ' 11-point bold. Every table cell and every line of rotated text on the chart page
                ' uses this font, so the 17-point fixed row heights below are sized for it.
                Dim paragrafoNegrito2 As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.FontFamily.TIMES_ROMAN, 11, iTextSharp.text.Font.BOLD, BaseColor.BLACK)

                ' The three header lines are built here and placed later as cells of the header
                ' table, stacked in the order title, institution line, report description.
                Dim paragrafoTexto As Paragraph = New Paragraph("Relatório de Ensaio Jominy com Análise Gráfica da Curva de Temperabilidade Calculada", paragrafoNegrito)
                Dim paragrafoTexto1 As Paragraph = New Paragraph("Faculadade de Tecnologia de Vila Exemplo", paragrafoNegrito)
                Dim paragrafoTexto2 As Paragraph = New Paragraph("Curva de Temperabilidade Jominy para Aços ao Boro", paragrafoItalico)
                ' The date comes from the clock at the time of the click, day first, with a
                ' leading space and no zero padding. For day 5 of month 3 the text starts " 5/3/"
                ' and then the four-digit year. It is not read from any box, so it records when
                ' the report was made.
                Dim paragrafoTexto3 As Paragraph = New Paragraph(" " & Now.Day.ToString & "/" & Now.Month.ToString & "/" & Now.Year.ToString, paragrafoNegrito2)

                'Cabeçalho
                Dim cabecalho As PdfPTable = New PdfPTable(1)
                ' 590 points, the same width as the other full-width bands, so the rule bars and
                ' the header line up with each other.
                cabecalho.TotalWidth = 590
                ' LockedWidth makes iText use the absolute TotalWidth instead of a percentage of
                ' the space between the margins. Each table below that sets it relies on this.
                cabecalho.LockedWidth = True
                ' One cell with a fixed 3-point height draws a thin bordered bar, which serves as
                ' a horizontal rule. The same pattern is repeated below the header and before the
                ' chart page.
                Dim col1 As PdfPCell = New PdfPCell(New Phrase(" ")) With {.FixedHeight = 3}
                cabecalho.AddCell(col1)
                oDoc.Add(cabecalho)

                'linha de baixo com logo e textos de apresentação
                Dim tabela1 As PdfPTable = New PdfPTable(3)
                ' With relative widths 1:2:1 over 590 points, the columns are 147.5, 295 and 147.5
                ' points. That makes the logo column wide enough for the 126-point logo, and each
                ' text cell spanning the two right columns gets 442.5 points.
                tabela1.TotalWidth = 590
                tabela1.LockedWidth = True
                tabela1.SetWidths(New Single() {1, 2, 1})
                'coluna logo
                Dim col11 As PdfPCell = New PdfPCell(New iTextSharp.text.Jpeg(logoImage))
                col11.Border = 0
                col11.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER
                col11.Rowspan = 4
                tabela1.AddCell(col11)
                'col título
                Dim col21 As PdfPCell = New PdfPCell(New Phrase(paragrafoTexto2))
                col21.Border = 0
                ' A 42-point fixed height gives each header line the same vertical space whatever
                ' its length. Text that would need more room does not enlarge the row.
                col21.FixedHeight = 42
                col21.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER
                col21.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE
                ' Colspan 2 is what makes the row close after this one cell. With Colspan 1 the
                ' next text cell would share the row instead of stacking below it.
                col21.Colspan = 2
                tabela1.AddCell(col21)
                'coluna curso
                Dim col31 As PdfPCell = New PdfPCell(New Phrase(paragrafoTexto1))
                col31.Border = 0
                col31.FixedHeight = 42
                col31.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER
                col31.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE
                col31.Colspan = 2
                tabela1.AddCell(col31)
                'coluna prova
                Dim col41 As PdfPCell = New PdfPCell(New Phrase(paragrafoTexto))
                col41.Border = 0
                col41.FixedHeight = 42
                col41.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER
                col41.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE
                col41.Colspan = 2
                tabela1.AddCell(col41)

                ' The header is added only after all of its cells exist, because cells are laid
                ' out when the table is added to the document.
                oDoc.Add(tabela1)

                'linha de baixo
                Dim tabela2 As PdfPTable = New PdfPTable(1)
                tabela2.TotalWidth = 590
                tabela2.LockedWidth = True
                Dim col12 As PdfPCell = New PdfPCell(New Phrase(" ")) With {.FixedHeight = 3}
                tabela2.AddCell(col12)
                oDoc.Add(tabela2)

                ' Inserir espaço
                oDoc.Add(New Paragraph(" "))

                ' Texto antes da tabela 
                Dim pFormData As Paragraph = New Paragraph("Informações do Ensaio e da Amostra:", paragrafoNegrito)
                ' The section heading is left-aligned while the tables below are centred by
                ' iText's default table alignment.
                pFormData.Alignment = Element.ALIGN_LEFT
                oDoc.Add(New Paragraph(pFormData))

                oDoc.Add(New Paragraph(" "))

                ' Two-column label/value table, 450 points wide. The 1:2 split gives 150 points to
                ' the labels and 300 to the values. Each pair of AddCell calls below fills exactly
                ' one row, label on the left and value right-aligned.
                Dim tabelainfo As PdfPTable = New PdfPTable(2)
                tabelainfo.TotalWidth = 450
                tabelainfo.LockedWidth = True
                tabelainfo.SetWidths(New Single() {1, 2})
                'coluna 1 data
                Dim data1 As PdfPCell = New PdfPCell(New Phrase("Data de realização do teste", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tabelainfo.AddCell(data1)
                'coluna 2 data
                Dim data2 As PdfPCell = New PdfPCell(New Phrase(paragrafoTexto3)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_RIGHT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tabelainfo.AddCell(data2)

                'coluna 1 teste
                Dim teste1 As PdfPCell = New PdfPCell(New Phrase("Número do Teste", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tabelainfo.AddCell(teste1)
                'coluna 2 teste
                Dim teste2 As PdfPCell = New PdfPCell(New Phrase(txt_n.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_RIGHT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tabelainfo.AddCell(teste2)

                'coluna 1 identifica
                Dim identifica1 As PdfPCell = New PdfPCell(New Phrase("Identificação da Amostra", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tabelainfo.AddCell(identifica1)
                'coluna 2 identifica
                Dim identifica2 As PdfPCell = New PdfPCell(New Phrase(txt_id.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_RIGHT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tabelainfo.AddCell(identifica2)

                'coluna 1 serie
                Dim serie1 As PdfPCell = New PdfPCell(New Phrase("Série do Aço", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tabelainfo.AddCell(serie1)
                'coluna 2 serie
                Dim serie2 As PdfPCell = New PdfPCell(New Phrase("Aço " + txt_serie.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_RIGHT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tabelainfo.AddCell(serie2)

                'coluna 1 grao
                Dim grao1 As PdfPCell = New PdfPCell(New Phrase("Tamanho de Grão", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tabelainfo.AddCell(grao1)
                'coluna 2 grao
                Dim grao2 As PdfPCell = New PdfPCell(New Phrase(txt_grao.Text + " mm", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_RIGHT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tabelainfo.AddCell(grao2)

                'coluna 1 temp
                Dim temp1 As PdfPCell = New PdfPCell(New Phrase("Temperatura de Aquecimento", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tabelainfo.AddCell(temp1)
                'coluna 2 temp
                Dim temp2 As PdfPCell = New PdfPCell(New Phrase(txt_T.Text + " °C", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_RIGHT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tabelainfo.AddCell(temp2)

                'coluna 1 fab
                Dim fab1 As PdfPCell = New PdfPCell(New Phrase("Processo de Fabricação", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tabelainfo.AddCell(fab1)
                'coluna 2 fab
                Dim fab2 As PdfPCell = New PdfPCell(New Phrase("Amostra fabricada por " + txt_fab.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_RIGHT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tabelainfo.AddCell(fab2)

                ' Eight label/value pairs make eight complete rows, so the whole table prints.
                oDoc.Add(tabelainfo)


                'comeca tabela de elementos quimicos da amostra
                ' Inserir espaço
                oDoc.Add(New Paragraph(" "))

                ' Texto antes da tabela de elementos
                Dim ptexto As Paragraph = New Paragraph("Porcentagem de Elementos de Liga da amostra:", paragrafoNegrito)
                ' Same heading pattern as the information section: a left-aligned bold line
                ' followed by a spacer.
                ptexto.Alignment = Element.ALIGN_LEFT
                oDoc.Add(New Paragraph(ptexto))

                ' Inserir espaço
                oDoc.Add(New Paragraph(" "))

                ' The composition grid has 11 columns and is 455 points wide. iText fills cells
                ' left to right and starts a new row after every 11th cell, and the cell sequence
                ' below relies on that.
                Dim pdfTable As PdfPTable = New PdfPTable(11)
                pdfTable.TotalWidth = 455
                pdfTable.LockedWidth = True
                ' The relative widths sum to 12, so the label column is about 75.8 points and each
                ' of the ten element columns is about 37.9 points.
                pdfTable.SetWidths(New Single() {2, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1})

                'nome das variáveis
                Dim varivel1 As PdfPCell = New PdfPCell(New Phrase("Elemento", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(varivel1)
                Dim varivel2 As PdfPCell = New PdfPCell(New Phrase("C", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(varivel2)
                Dim varivel3 As PdfPCell = New PdfPCell(New Phrase("Si", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(varivel3)
                Dim varivel4 As PdfPCell = New PdfPCell(New Phrase("Mn", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(varivel4)
                Dim varivel5 As PdfPCell = New PdfPCell(New Phrase("Ni", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(varivel5)
                Dim varivel6 As PdfPCell = New PdfPCell(New Phrase("Cr", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(varivel6)
                Dim varivel7 As PdfPCell = New PdfPCell(New Phrase("Mo", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(varivel7)
                Dim varivel8 As PdfPCell = New PdfPCell(New Phrase("Cu", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(varivel8)
                Dim varivel9 As PdfPCell = New PdfPCell(New Phrase("Vn", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(varivel9)
                Dim varivel10 As PdfPCell = New PdfPCell(New Phrase("Zr", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(varivel10)
                Dim varivel11 As PdfPCell = New PdfPCell(New Phrase("Bo", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(varivel11)
                ' This is the 12th cell, so it wraps and becomes the first cell of the second row,
                ' heading the actual-composition values that follow.
                Dim varivel12 As PdfPCell = New PdfPCell(New Phrase("%Real", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(varivel12)

                ' coluna com as variáveis
                Dim ele1 As PdfPCell = New PdfPCell(New Phrase(txt_C.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(ele1)
                Dim ele2 As PdfPCell = New PdfPCell(New Phrase(txt_Si.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(ele2)
                Dim ele3 As PdfPCell = New PdfPCell(New Phrase(txt_Mg.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(ele3)
                Dim ele4 As PdfPCell = New PdfPCell(New Phrase(txt_Ni.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(ele4)
                Dim ele5 As PdfPCell = New PdfPCell(New Phrase(txt_Cr.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(ele5)
                Dim ele6 As PdfPCell = New PdfPCell(New Phrase(txt_Mo.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(ele6)
                Dim ele7 As PdfPCell = New PdfPCell(New Phrase(txt_Cu.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(ele7)
                Dim ele8 As PdfPCell = New PdfPCell(New Phrase(txt_V.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(ele8)
                Dim ele9 As PdfPCell = New PdfPCell(New Phrase(txt_Zr.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(ele9)
                ' The tenth value, which completes the second row.
                Dim ele10 As PdfPCell = New PdfPCell(New Phrase(Txt_Bo.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(ele10)
                ' This label is the 11th cell after "%Real", so it opens the third row, ahead of
                ' the minimum values.
                Dim ele11 As PdfPCell = New PdfPCell(New Phrase("%Min", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(ele11)

                ' coluna com as variáveis
                Dim vale1 As PdfPCell = New PdfPCell(New Phrase(Txt_Cmin.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(vale1)
                Dim vale2 As PdfPCell = New PdfPCell(New Phrase(Txt_SiMin.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(vale2)
                Dim vale3 As PdfPCell = New PdfPCell(New Phrase(Txt_MgMin.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(vale3)
                Dim vale4 As PdfPCell = New PdfPCell(New Phrase(Txt_NiMin.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(vale4)
                Dim vale5 As PdfPCell = New PdfPCell(New Phrase(Txt_CrMin.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(vale5)
                Dim vale6 As PdfPCell = New PdfPCell(New Phrase(Txt_MoMin.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(vale6)
                Dim vale7 As PdfPCell = New PdfPCell(New Phrase(Txt_CuMin.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(vale7)
                Dim vale8 As PdfPCell = New PdfPCell(New Phrase(Txt_VMin.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(vale8)
                Dim vale9 As PdfPCell = New PdfPCell(New Phrase(Txt_ZrMin.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(vale9)
                Dim vale10 As PdfPCell = New PdfPCell(New Phrase(Txt_BoMin.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(vale10)
                ' Opens the fourth row, ahead of the maximum values.
                Dim vale11 As PdfPCell = New PdfPCell(New Phrase("%Max", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(vale11)

                ' coluna com as variáveis
                Dim valm1 As PdfPCell = New PdfPCell(New Phrase(Txt_CMax.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(valm1)
                Dim valm2 As PdfPCell = New PdfPCell(New Phrase(Txt_SiMax.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(valm2)
                Dim valm3 As PdfPCell = New PdfPCell(New Phrase(Txt_MgMax.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(valm3)
                Dim valm4 As PdfPCell = New PdfPCell(New Phrase(Txt_NiMax.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(valm4)
                Dim valm5 As PdfPCell = New PdfPCell(New Phrase(Txt_CrMax.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(valm5)
                Dim valm6 As PdfPCell = New PdfPCell(New Phrase(Txt_MoMax.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(valm6)
                Dim valm7 As PdfPCell = New PdfPCell(New Phrase(Txt_CuMax.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(valm7)
                Dim valm8 As PdfPCell = New PdfPCell(New Phrase(Txt_VMax.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(valm8)
                Dim valm9 As PdfPCell = New PdfPCell(New Phrase(Txt_ZrMax.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(valm9)
                Dim valm10 As PdfPCell = New PdfPCell(New Phrase(Txt_BoMax.Text, paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER, .VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE}
                pdfTable.AddCell(valm10)

                ' There are 44 cells in total (12 + 11 + 11 + 10), exactly four full rows of 11.
                ' An extra or missing cell would leave an incomplete last row, which iText does
                ' not print.
                oDoc.Add(pdfTable)


                ' Inserir espaço
                oDoc.Add(New Paragraph(" "))

                ' espaço para valores de dureza Rockwell C
                ' Texto antes da tabela 
                Dim prdure As Paragraph = New Paragraph("Valores de Dureza Rockwell C calculados por Ponto de Jominy de verificação:", paragrafoNegrito)
                prdure.Alignment = Element.ALIGN_LEFT
                oDoc.Add(New Paragraph(prdure))

                oDoc.Add(New Paragraph(" "))

                ' Criar a primeira tabela
                Dim tdur As PdfPTable = New PdfPTable(2)
                tdur.TotalWidth = 500
                tdur.LockedWidth = True
                tdur.SetWidths(New Single() {1, 1})
                'coluna 1
                Dim duro1 As PdfPCell = New PdfPCell(New Phrase("Ponto Jominy de Verificação de Dureza", paragrafoNegrito2)) With {.FixedHeight = 40, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(duro1)
                Dim duro2 As PdfPCell = New PdfPCell(New Phrase("Valores de dureza calculados pelo Software", paragrafoNegrito2)) With {.FixedHeight = 40, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(duro2)
                'coluna 2
                Dim druo1 As PdfPCell = New PdfPCell(New Phrase("PJ1 - (00 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo1)
                ' The unit " HRC" is appended as text. A box left empty prints only the unit.
                Dim druo2 As PdfPCell = New PdfPCell(New Phrase(txt_00.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo2)
                'coluna 3
                Dim druo3 As PdfPCell = New PdfPCell(New Phrase("PJ2 - (03 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo3)
                Dim druo4 As PdfPCell = New PdfPCell(New Phrase(txt_1.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo4)
                'coluna 4
                Dim druo5 As PdfPCell = New PdfPCell(New Phrase("PJ3 - (05 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo5)
                Dim druo6 As PdfPCell = New PdfPCell(New Phrase(txt_2.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo6)
                'coluna 5
                Dim druo7 As PdfPCell = New PdfPCell(New Phrase("PJ4 - (07 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo7)
                Dim druo8 As PdfPCell = New PdfPCell(New Phrase(txt_3.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo8)
                'coluna 6
                Dim druo9 As PdfPCell = New PdfPCell(New Phrase("PJ5 - (09 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo9)
                Dim druo10 As PdfPCell = New PdfPCell(New Phrase(txt_4.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo10)
                'coluna 7
                Dim druo11 As PdfPCell = New PdfPCell(New Phrase("PJ6 - (11 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo11)
                Dim druo12 As PdfPCell = New PdfPCell(New Phrase(txt_5.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo12)
                'coluna 8
                Dim druo13 As PdfPCell = New PdfPCell(New Phrase("PJ7 - (13 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo13)
                Dim druo14 As PdfPCell = New PdfPCell(New Phrase(txt_6.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo14)
                'coluna 9
                Dim druo15 As PdfPCell = New PdfPCell(New Phrase("PJ8 - (15 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo15)
                Dim druo16 As PdfPCell = New PdfPCell(New Phrase(txt_7.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo16)
                'coluna 10
                Dim druo17 As PdfPCell = New PdfPCell(New Phrase("PJ9 - (20 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo17)
                ' PJ9 at 20 mm reads txt_8. Here the distance step changes from 2 mm to 5 mm.
                Dim druo18 As PdfPCell = New PdfPCell(New Phrase(txt_8.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo18)
                'coluna 11
                Dim druo19 As PdfPCell = New PdfPCell(New Phrase("PJ10 - (25 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo19)
                Dim druo20 As PdfPCell = New PdfPCell(New Phrase(txt_9.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo20)
                'coluna 12
                Dim druo21 As PdfPCell = New PdfPCell(New Phrase("PJ11 - (30 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo21)
                Dim druo22 As PdfPCell = New PdfPCell(New Phrase(txt_10.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo22)
                'coluna 13
                Dim druo23 As PdfPCell = New PdfPCell(New Phrase("PJ12 - (35 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo23)
                Dim druo24 As PdfPCell = New PdfPCell(New Phrase(txt_11.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo24)
                'coluna 14
                Dim druo25 As PdfPCell = New PdfPCell(New Phrase("PJ13 - (40 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo25)
                Dim druo26 As PdfPCell = New PdfPCell(New Phrase(txt_12.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo26)
                'coluna 15
                Dim druo27 As PdfPCell = New PdfPCell(New Phrase("PJ14 - (45 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo27)
                Dim druo28 As PdfPCell = New PdfPCell(New Phrase(txt_13.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo28)
                'coluna 16
                Dim druo29 As PdfPCell = New PdfPCell(New Phrase("PJ15 - (50 mm)", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_LEFT, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo29)
                ' Last point, PJ15 at 50 mm, read from txt_14. The header plus 15 rows of two
                ' cells each leaves no partial row.
                Dim druo30 As PdfPCell = New PdfPCell(New Phrase(txt_14.Text + " HRC", paragrafoNegrito2)) With {.FixedHeight = 17, .HorizontalAlignment = PdfPCell.ALIGN_CENTER, .VerticalAlignment = PdfPCell.ALIGN_MIDDLE}
                tdur.AddCell(druo30)

                ' Adicionar as tabelas
                oDoc.Add(tdur)
                ' Spacer, then a final rule bar that closes the first page's content.
                oDoc.Add(New Paragraph(" "))
                'linha de baixo
                Dim tabela3 As PdfPTable = New PdfPTable(1)
                ' Same 590-point, 3-point-high bar as the header rules, so the page begins and
                ' ends with matching lines.
                tabela3.TotalWidth = 590
                tabela3.LockedWidth = True
                Dim col13 As PdfPCell = New PdfPCell(New Phrase(" ")) With {.FixedHeight = 3}
                tabela3.AddCell(col13)
                oDoc.Add(tabela3)

                'carrega a imagem do gráfico da tela pro pdf
                Dim memStream As New MemoryStream()
                Chart1.SaveImage(memStream, ChartImageFormat.Png)
                Dim img As iTextSharp.text.Image
                ' The PNG bytes in the memory stream are decoded into an iText image. img is then
                ' obtained from it and carries the rotation, scaling and alignment set below.
                Dim image As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(memStream.GetBuffer())
                img = iTextSharp.text.Image.GetInstance(image)
                ' The 90-degree rotation, together with the 90-degree rotation of every text cell
                ' on the next page, lays page two out to be read with the sheet turned sideways.
                img.RotationDegrees = 90
                ' ScaleToFit keeps the aspect ratio and shrinks the image until it fits inside a
                ' 627 x 800 point box.
                img.ScaleToFit(627, 800)
                img.Alignment = Element.ALIGN_CENTER

                ' Adiciona nova página e grava o conteúdo
                oDoc.NewPage()

                'tabela para colocar o gráfico e o texto
                Dim titulo As PdfPTable = New PdfPTable(8)
                ' Criar tabela com 8 colunas
                titulo.TotalWidth = 500
                ' The relative widths sum to 6, so the chart column gets 2.5/6 of the table width
                ' and each text column gets 0.5/6. The text columns can be this narrow because,
                ' once rotated, a line runs along the cell height instead of its width.
                titulo.SetWidths(New Single() {0.5, 2.5, 0.5, 0.5, 0.5, 0.5, 0.5, 0.5})

                'Texto sobre o gráfico
                Dim colt As PdfPCell = New PdfPCell(New Phrase("Representação gráfica da Curva Jominy Teórica para Aços ao Boro.", paragrafoNegrito2)) With {.Rotation = 90}
                colt.Border = 0
                colt.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER
                colt.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                titulo.AddCell(colt)

                'coluna com o gráfico
                Dim col As PdfPCell = New PdfPCell(New iTextSharp.text.Jpeg(img))
                col.Border = 0
                col.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER
                titulo.AddCell(col)

                'Texto sobre a dureza
                Dim cold As PdfPCell = New PdfPCell(New Phrase("Dureza HRC do Material (Aço ao Boro):", paragrafoNegrito2)) With {.Rotation = 90}
                cold.Border = 0
                cold.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                cold.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                titulo.AddCell(cold)

                'texto + variáveis (a 50 martensita)
                Dim text1 As PdfPCell = New PdfPCell(New Phrase("A dureza da amostra a 50% martensita é " + txt_mart.Text + " HRC", paragrafoNegrito2)) With {.Rotation = 90}
                text1.Border = 0
                text1.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                text1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                titulo.AddCell(text1)


                'texto + variáveis (dureza inicial)
                Dim text2 As PdfPCell = New PdfPCell(New Phrase("A dureza inicial da amostra é  " + txt_inicial.Text + " HRC", paragrafoNegrito2)) With {.Rotation = 90}
                text2.Border = 0
                text2.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                text2.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                titulo.AddCell(text2)

                'texto fixo
                Dim text3 As PdfPCell = New PdfPCell(New Phrase("Diâmetro Ideal da Amostra (Aço ao Boro):", paragrafoNegrito2)) With {.Rotation = 90}
                text3.Border = 0
                text3.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                text3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                titulo.AddCell(text3)

                'texto + variáveis (diametro mm)
                Dim text4 As PdfPCell = New PdfPCell(New Phrase("Diâmetro Ideal Químico da amostra em milímetros é " + txt_mm.Text + " mm", paragrafoNegrito2)) With {.Rotation = 90}
                text4.Border = 0
                text4.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                text4.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                titulo.AddCell(text4)

                'texto + variáveis (diametro em polegadas)
                Dim text5 As PdfPCell = New PdfPCell(New Phrase("Diâmetro Ideal Químico da amostra em polegadas é " + txt_pol.Text + " ''", paragrafoNegrito2)) With {.Rotation = 90}
                text5.Border = 0
                text5.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                text5.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                titulo.AddCell(text5)

                ' Eight cells for eight columns complete the single row, so the whole chart page
                ' prints.
                oDoc.Add(titulo)


                'Fecha o Arquivo
                oDoc.Close()

                ' Shown only after Close has returned, so the message means the file was fully
                ' written.
                MsgBox("Seu Documento ja foi Salvo com Exito!")

            Else
                ' Reached when the save dialog was cancelled or closed. No file was created.
                MsgBox("Ok, salve mais tarde!")

            End If
        Else
            ' Reached when any of the six required boxes is empty. No dialog was shown and no file
            ' was written.
            MsgBox("Desculpe, falha na operação!")
        End If

    End Sub

End Class
