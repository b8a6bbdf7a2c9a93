' Builds a printable PDF report of a Jominy hardenability test from the form's text boxes and its
' chart, when the report button is clicked. The handler first checks six identification fields and
' then asks for a target file. It then writes the document from top to bottom with iTextSharp: a
' ruled header with logo and titles, a test information table, an alloy composition table and a
' table of hardness per Jominy point. A second page holds the chart, turned 90 degrees, beside
' rotated captions and summary values. Blocks appear in the PDF in the order their Add calls run,
' so moving a block of code moves that block on the page. The document has to be opened before the
' first Add and closed after the last one.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each click of Btt_relatorio and returns nothing; the user learns the result only
    ''' from one of three message boxes. Every value is read from a control's Text and copied
    ''' verbatim into the PDF without parsing, so numbers keep whatever format and decimal separator
    ''' the user typed.
    ''' </summary>
    Private Sub Btt_relatorio_Click(sender As Object, e As EventArgs) Handles Btt_relatorio.Click
        ' Only these six fields gate the report: temperature, fabrication process, grain size,
        ' sample id, test number and steel series. Composition, hardness and summary boxes are not
        ' checked, and an empty one simply yields an empty cell or a bare unit. The test compares
        ' against the empty string exactly, so a field holding a single space passes.
        If txt_T.Text <> "" And txt_fab.Text <> "" And txt_grao.Text <> "" And txt_id.Text <> "" And txt_n.Text <> "" And txt_serie.Text <> "" Then

            ' The filter offers only PDF files; with a single filter entry, that entry is the one
            ' shown.
            Dim salvar As New SaveFileDialog With {
                .Filter = "PDF Files|*.pdf",
                .FilterIndex = 0
            }
            ' Receives the chosen path and is read only on the OK branch below.
            Dim nome As String = String.Empty

            ' Cancelling the dialog skips all PDF work, so no file is created or touched, and
            ' control falls to the "save later" message.
            If salvar.ShowDialog = DialogResult.OK Then

                nome = salvar.FileName

                ' A4 in iTextSharp is about 595 by 842 points; with 15-point margins on every side
                ' the usable width is about 565 points. The header rule tables below lock 590
                ' points, wider than that area, so they reach into the side margins.
                Dim Arquivo As New Document(PageSize.A4, 15.0F, 15.0F, 15.0F, 15.0F)
                ' The writer has to be bound to the document before Open, or nothing reaches the
                ' file. FileMode.Create makes a new file or truncates an existing one at the
                ' chosen path, so re-saving over an old report replaces it entirely.
                PdfWriter.GetInstance(Arquivo, New FileStream(nome, FileMode.Create))
                ' From here until Close, each Add appends content at the current position, and
                ' content flows onto new pages when a page fills.
                Arquivo.Open()
                ' Author, subject and title go into the PDF's document properties, shown by
                ' viewers in their properties panel, not printed on the page.
                Arquivo.AddAuthor("Programa desenvolvido por Marina Alves Costa, aluna do curso de Técnologia em Manutenção Industrial")
                Arquivo.AddSubject("Ensaio Jominy")
                Arquivo.AddTitle("Curva Jominy de Temperabilidade Cálculada")

                ' The header logo comes from the project's embedded resources, so it is the same
                ' in every report.
                Dim bmp As Bitmap = My.Resources.logo1
                Dim imagem1 As System.Drawing.Image
                ' Obtains a System.Drawing.Image from the resource bitmap by way of its GDI bitmap
                ' handle.
                imagem1 = System.Drawing.Image.FromHbitmap(bmp.GetHbitmap)
                ' Image here is iTextSharp.text.Image; System.Drawing.Image is spelled out in full
                ' above to tell the two apart. The drawing image is encoded as PNG for embedding.
                Dim cabeçalho As Image = Image.GetInstance(imagem1, Imaging.ImageFormat.Png)
                ' Forces a 126 by 126 point square whatever the resource's own proportions. At
                ' that width it fits inside the 147.5-point first column of the header table.
                cabeçalho.ScaleAbsolute(126.0F, 126.0F)

                Dim font As iTextSharp.text.Font
                Dim fonte As iTextSharp.text.Font
                Dim fonte1 As iTextSharp.text.Font
                ' Three fonts serve the whole report: 12-point bold for headings and header lines,
                ' 20-point italic for the main title, and 11-point bold for all table text and
                ' chart-page captions.
                font = New iTextSharp.text.Font(iTextSharp.text.Font.FontFamily.TIMES_ROMAN, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
                fonte = New iTextSharp.text.Font(iTextSharp.text.Font.FontFamily.TIMES_ROMAN, 20, iTextSharp.text.Font.ITALIC, BaseColor.BLACK)
                fonte1 = New iTextSharp.text.Font(iTextSharp.text.Font.FontFamily.TIMES_ROMAN, 11, iTextSharp.text.Font.BOLD, BaseColor.BLACK)

                Dim paragrafo As iTextSharp.text.Paragraph
                paragrafo = New iTextSharp.text.Paragraph("Relatório de Ensaio Jominy com Análise Gráfica da Curva de Temperabilidade Calculada", font)
                Dim papel As iTextSharp.text.Paragraph
                papel = New iTextSharp.text.Paragraph("Escola Superior Modelo", font)
                Dim Titulo As iTextSharp.text.Paragraph
                Titulo = New iTextSharp.text.Paragraph("Curva de Temperabilidade Jominy", fonte)
                Dim partic As iTextSharp.text.Paragraph
                ' The date is taken from the clock when the report is generated, not from any form
                ' field, and its parts are not zero-padded. Day 5 of month 3 gives " 5/3/"
                ' followed by the four-digit year, with a leading space. This value fills the
                ' test-date cell in the information table.
                partic = New iTextSharp.text.Paragraph(" " + Now.Day.ToString + "/" + Now.Month.ToString + "/" + Now.Year.ToString, fonte1)

                ' Single-column table used only as a horizontal rule. LockedWidth makes TotalWidth
                ' an absolute 590 points instead of letting the table take a percentage of the
                ' page width. The same pattern repeats as tab2 and tab2o.
                Dim tab As New PdfPTable(1) With {
                    .TotalWidth = 590,
                    .LockedWidth = True
                    }

                ' A fixed height of 3 points leaves no room for the blank phrase, so only the
                ' cell's border box shows, drawn as a thin bar.
                Dim linha As New PdfPCell(New Phrase(" ")) With {
                    .FixedHeight = 3}

                tab.AddCell(linha)

                Arquivo.Add(tab)

                ' Header table of three columns at 590 points. The 1:2:1 ratios below give widths
                ' of 590 × 1/4 = 147.5, 590 × 2/4 = 295 and 147.5 points.
                Dim tab1 As New PdfPTable(3) With {
                    .TotalWidth = 590.0F,
                    .LockedWidth = True
                }
                Dim stab1 As Single() = New Single(2) {1.0F, 2.0F, 1.0F}
                tab1.SetWidths(stab1)
                ' The logo cell spans four rows of the first column. Each of the three text cells
                ' after it spans the two right-hand columns, so the title lines stack beside the
                ' logo.
                Dim c1a1 As New PdfPCell(New Jpeg(cabeçalho)) With {
                    .Border = 0,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .Rowspan = 4
                }
                tab1.AddCell(c1a1)
                ' Fixed 42-point height, centred both ways; text taller than 42 points is cut off
                ' rather than growing the row.
                Dim c1a2 As New PdfPCell(New Phrase(Titulo)) With {
                    .Border = 0,
                    .FixedHeight = 42,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE,
                    .Colspan = 2
                }
                tab1.AddCell(c1a2)
                ' Institution line, laid out exactly like the title row.
                Dim c1a3 As New PdfPCell(New Phrase(papel)) With {
                    .Border = 0,
                    .FixedHeight = 42,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE,
                    .Colspan = 2
                }
                tab1.AddCell(c1a3)
                ' The long subtitle at 12 points across 442.5 points of width may wrap. Two lines
                ' at the default leading of 1.5 × 12 = 18 points plus padding still fit within 42
                ' points.
                Dim c1a4 As New PdfPCell(New Phrase(paragrafo)) With {
                    .Border = 0,
                    .FixedHeight = 42,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE,
                    .Colspan = 2
                }
                tab1.AddCell(c1a4)
                ' With the header complete, it goes into the document directly beneath the first
                ' rule.
                Arquivo.Add(tab1)

                ' Second rule, framing the header from below; built like the first one.
                Dim tab2 As New PdfPTable(1) With {
                    .TotalWidth = 590,
                    .LockedWidth = True
                    }

                Dim linha1 As New PdfPCell(New Phrase(" ")) With {
                    .FixedHeight = 3}

                tab2.AddCell(linha1)

                Arquivo.Add(tab2)
                ' A paragraph holding one space serves as a blank line between sections throughout
                ' the report.
                Arquivo.Add(New Paragraph(" "))
                Dim paragrafo1 As iTextSharp.text.Paragraph
                ' Section heading for the sample data, set in the 12-point bold heading font and
                ' aligned left.
                paragrafo1 = New iTextSharp.text.Paragraph("Informações do Ensaio e da Amostra:", font) With {
                    .Alignment = Element.ALIGN_LEFT
                }
                Arquivo.Add(New Paragraph(paragrafo1))
                Arquivo.Add(New Paragraph(" "))
                ' Information table of two columns at 450 points. The 1:2 ratios give 150-point
                ' labels and 300-point values. Labels are aligned left and values right, in rows
                ' fixed at 17 points.
                Dim tab3 As New PdfPTable(2) With {
                    .TotalWidth = 450.0F,
                    .LockedWidth = True
                }
                Dim stab3 As Single() = New Single(1) {1.0F, 2.0F}
                tab3.SetWidths(stab3)

                ' Label cells take literal text; the matching value cell is the next one added,
                ' because cells fill the table row by row, left then right.
                Dim c3a1 As New PdfPCell(New Phrase("Data de realização do teste", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab3.AddCell(c3a1)
                ' Wrapping the date paragraph in a Phrase keeps its 11-point bold font, so it
                ' matches the other value cells.
                Dim c3a2 As New PdfPCell(New Phrase(partic)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_RIGHT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab3.AddCell(c3a2)

                Dim c3a3 As New PdfPCell(New Phrase("Número do Teste", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab3.AddCell(c3a3)
                ' Test number copied exactly as typed.
                Dim c3a4 As New PdfPCell(New Phrase(txt_n.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_RIGHT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab3.AddCell(c3a4)

                Dim c3a5 As New PdfPCell(New Phrase("Identificação da Amostra", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab3.AddCell(c3a5)
                ' Sample identification copied exactly as typed.
                Dim c3a6 As New PdfPCell(New Phrase(txt_id.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_RIGHT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab3.AddCell(c3a6)

                Dim c3a7 As New PdfPCell(New Phrase("Série do Aço", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab3.AddCell(c3a7)
                ' The series gets the "Aço " prefix, so an entry of 1045 prints as "Aço 1045".
                Dim c3a8 As New PdfPCell(New Phrase("Aço " + txt_serie.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_RIGHT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab3.AddCell(c3a8)

                Dim c3a9 As New PdfPCell(New Phrase("Tamanho de Grão", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab3.AddCell(c3a9)
                ' Grain size followed by " mm"; the unit is added here, so the box is expected to
                ' hold only the number.
                Dim c3a10 As New PdfPCell(New Phrase(txt_grao.Text + " mm", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_RIGHT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab3.AddCell(c3a10)

                Dim c3a11 As New PdfPCell(New Phrase("Temperatura de Aquecimento", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab3.AddCell(c3a11)
                ' Heating temperature followed by " °C".
                Dim c3a12 As New PdfPCell(New Phrase(txt_T.Text + " °C", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_RIGHT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab3.AddCell(c3a12)

                Dim c3a13 As New PdfPCell(New Phrase("Processo de Fabricação", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab3.AddCell(c3a13)
                ' The fabrication process is placed after a fixed lead-in phrase.
                Dim c3a14 As New PdfPCell(New Phrase("Amostra fabricada por " + txt_fab.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_RIGHT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab3.AddCell(c3a14)
                ' Fourteen cells over two columns make seven complete rows, so every row is
                ' rendered.
                Arquivo.Add(tab3)

                ' Blank line, then the heading for the composition section.
                Arquivo.Add(New Paragraph(" "))
                Dim paragrafo2 As iTextSharp.text.Paragraph
                paragrafo2 = New iTextSharp.text.Paragraph("Porcentagem de Elementos de Liga da amostra:", font) With {
                    .Alignment = Element.ALIGN_LEFT
                }
                Arquivo.Add(New Paragraph(paragrafo2))
                Arquivo.Add(New Paragraph(" "))
                ' Composition grid of ten columns at 455 points. The widths 2 plus nine 1s total
                ' 11 parts, so the label column is 455 × 2/11 ≈ 82.7 points and each element
                ' column about 41.4 points. The 40 cells fill four rows of ten: the element
                ' symbols, then the %Real, %Min and %Max rows, each opened by its label cell.
                Dim tab4 As New PdfPTable(10) With {
                    .TotalWidth = 455.0F,
                    .LockedWidth = True
                }
                Dim stabela4 As Single() = New Single(9) {2.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F}
                tab4.SetWidths(stabela4)

                ' First row: the header label followed by the nine element symbols, in the order
                ' the value rows must follow.
                Dim c4a1 As New PdfPCell(New Phrase("Elemento", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a1)
                Dim c4a2 As New PdfPCell(New Phrase("C", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a2)
                Dim c4a3 As New PdfPCell(New Phrase("Si", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a3)
                Dim c4a4 As New PdfPCell(New Phrase("Mn", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a4)
                Dim c4a5 As New PdfPCell(New Phrase("Ni", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a5)
                Dim c4a6 As New PdfPCell(New Phrase("Cr", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a6)
                Dim c4a7 As New PdfPCell(New Phrase("Mo", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a7)
                Dim c4a8 As New PdfPCell(New Phrase("Cu", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a8)
                Dim c4a9 As New PdfPCell(New Phrase("Vn", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a9)
                Dim c4a10 As New PdfPCell(New Phrase("Zr", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a10)
                ' Starts the second row. A value cell added out of order would sit under a
                ' different symbol, because position alone decides the column.
                Dim c4a11 As New PdfPCell(New Phrase("%Real", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a11)

                ' Actual composition values, one text box per column in header order.
                Dim c4a12 As New PdfPCell(New Phrase(txt_C.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a12)

                Dim c4a13 As New PdfPCell(New Phrase(txt_Si.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a13)

                Dim c4a14 As New PdfPCell(New Phrase(txt_Mg.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a14)

                Dim c4a15 As New PdfPCell(New Phrase(txt_Ni.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a15)

                Dim c4a16 As New PdfPCell(New Phrase(txt_Cr.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a16)

                Dim c4a17 As New PdfPCell(New Phrase(txt_Mo.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a17)


                Dim c4a18 As New PdfPCell(New Phrase(txt_Cu.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a18)

                Dim c4a19 As New PdfPCell(New Phrase(txt_V.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a19)

                Dim c4a20 As New PdfPCell(New Phrase(txt_Zr.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a20)

                ' Starts the third row: lower bounds from the Txt_*Min boxes, in the same column
                ' order.
                Dim c4a21 As New PdfPCell(New Phrase("%Min", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a21)

                ' Minimum values follow, one text box per column, in header order.
                Dim c4a22 As New PdfPCell(New Phrase(Txt_Cmin.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a22)

                Dim c4a23 As New PdfPCell(New Phrase(Txt_SiMin.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a23)

                Dim c4a24 As New PdfPCell(New Phrase(Txt_MgMin.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a24)

                Dim c4a25 As New PdfPCell(New Phrase(Txt_NiMin.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a25)

                Dim c4a26 As New PdfPCell(New Phrase(Txt_CrMin.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a26)

                Dim c4a27 As New PdfPCell(New Phrase(Txt_MoMin.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a27)

                Dim c4a28 As New PdfPCell(New Phrase(Txt_CuMin.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a28)

                Dim c4a29 As New PdfPCell(New Phrase(Txt_VMin.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a29)
                Dim c4a30 As New PdfPCell(New Phrase(Txt_ZrMin.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a30)

                ' Starts the fourth row: upper bounds from the Txt_*Max boxes.
                Dim c4a31 As New PdfPCell(New Phrase("%Max", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a31)

                ' Maximum values follow, one text box per column, in header order.
                Dim c4a32 As New PdfPCell(New Phrase(Txt_CMax.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a32)

                Dim c4a33 As New PdfPCell(New Phrase(Txt_SiMax.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a33)

                Dim c4a34 As New PdfPCell(New Phrase(Txt_MgMax.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a34)

                Dim c4a35 As New PdfPCell(New Phrase(Txt_NiMax.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a35)

                Dim c4a36 As New PdfPCell(New Phrase(Txt_CrMax.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a36)

                Dim c4a37 As New PdfPCell(New Phrase(Txt_MoMax.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a37)

                Dim c4a38 As New PdfPCell(New Phrase(Txt_CuMax.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a38)

                Dim c4a39 As New PdfPCell(New Phrase(Txt_VMax.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a39)
                Dim c4a40 As New PdfPCell(New Phrase(Txt_ZrMax.Text, fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab4.AddCell(c4a40)
                ' Forty cells divide evenly into four rows of ten, so no row is left incomplete.
                Arquivo.Add(tab4)

                Arquivo.Add(New Paragraph(" "))

                Dim paragrafo5 As iTextSharp.text.Paragraph
                ' Heading for the table of calculated Rockwell C hardness at each Jominy point.
                paragrafo5 = New iTextSharp.text.Paragraph("Valores de Dureza Rockwell C calculados por Ponto de Jominy de verificação:", font) With {
                    .Alignment = Element.ALIGN_LEFT
                }
                Arquivo.Add(New Paragraph(paragrafo5))

                Arquivo.Add(New Paragraph(" "))
                ' Two equal columns at 500 points, 250 points each. The first row holds two
                ' 40-point header cells, tall enough for headings that wrap. Fifteen 17-point rows
                ' follow, each pairing a fixed point label with one hardness text box.
                Dim tab6 As New PdfPTable(2) With {
                    .TotalWidth = 500.0F,
                    .LockedWidth = True
                }
                Dim stabela6 As Single() = New Single(1) {1.0F, 1.0F}
                tab6.SetWidths(stabela6)

                Dim c6a1 As New PdfPCell(New Phrase("Ponto Jominy de Verificação de Dureza", fonte1)) With {
                    .FixedHeight = 40,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a1)

                Dim c6a2 As New PdfPCell(New Phrase("Valores de dureza calculados pelo Software", fonte1)) With {
                    .FixedHeight = 40,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a2)

                ' Point labels and distances are literal text, not computed. PJ1 at 0 mm takes
                ' txt_00, and PJn takes txt_(n−1) from PJ2 on, so PJ15 at 50 mm takes txt_14.
                Dim c6a3 As New PdfPCell(New Phrase("PJ1 - (00 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a3)
                ' " HRC" is appended to whatever the box holds, so an empty box prints just the
                ' unit.
                Dim c6a4 As New PdfPCell(New Phrase(txt_00.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a4)


                ' PJ2 sits 3 mm from the end; from there the points step by 2 mm up to 15 mm.
                Dim c6a5 As New PdfPCell(New Phrase("PJ2 - (03 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a5)
                Dim c6a6 As New PdfPCell(New Phrase(txt_1.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a6)

                Dim c6a7 As New PdfPCell(New Phrase("PJ3 - (05 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a7)
                Dim c6a8 As New PdfPCell(New Phrase(txt_2.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a8)

                Dim c6a9 As New PdfPCell(New Phrase("PJ4 - (07 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a9)
                Dim c6a10 As New PdfPCell(New Phrase(txt_3.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a10)

                Dim c6a11 As New PdfPCell(New Phrase("PJ5 - (09 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a11)
                Dim c6a12 As New PdfPCell(New Phrase(txt_4.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a12)

                Dim c6a13 As New PdfPCell(New Phrase("PJ6 - (11 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a13)
                Dim c6a14 As New PdfPCell(New Phrase(txt_5.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a14)

                Dim c6a15 As New PdfPCell(New Phrase("PJ7 - (13 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a15)
                Dim c6a16 As New PdfPCell(New Phrase(txt_6.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a16)

                Dim c6a17 As New PdfPCell(New Phrase("PJ8 - (15 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a17)
                Dim c6a18 As New PdfPCell(New Phrase(txt_7.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a18)

                ' From PJ9 the spacing widens to 5 mm: 20, 25 and so on up to 50 mm at PJ15.
                Dim c6a19 As New PdfPCell(New Phrase("PJ9 - (20 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a19)
                Dim c6a20 As New PdfPCell(New Phrase(txt_8.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a20)


                Dim c6a21 As New PdfPCell(New Phrase("PJ10 - (25 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a21)
                Dim c6a22 As New PdfPCell(New Phrase(txt_9.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a22)

                Dim c6a23 As New PdfPCell(New Phrase("PJ11 - (30 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a23)
                Dim c6a24 As New PdfPCell(New Phrase(txt_10.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a24)

                Dim c6a25 As New PdfPCell(New Phrase("PJ12 - (35 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a25)
                Dim c6a26 As New PdfPCell(New Phrase(txt_11.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a26)


                Dim c6a27 As New PdfPCell(New Phrase("PJ13 - (40 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a27)
                Dim c6a28 As New PdfPCell(New Phrase(txt_12.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a28)

                Dim c6a29 As New PdfPCell(New Phrase("PJ14 - (45 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a29)
                Dim c6a30 As New PdfPCell(New Phrase(txt_13.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a30)

                Dim c6a31 As New PdfPCell(New Phrase("PJ15 - (50 mm)", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a31)
                Dim c6a32 As New PdfPCell(New Phrase(txt_14.Text + " HRC", fonte1)) With {
                    .FixedHeight = 17,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab6.AddCell(c6a32)

                ' Thirty-two cells over two columns make sixteen full rows: one header row and
                ' fifteen point rows.
                Arquivo.Add(tab6)

                Arquivo.Add(New Paragraph(" "))

                ' Closing rule under the first-page content, built like the header rules.
                Dim tab2o As New PdfPTable(1) With {
                    .TotalWidth = 590,
                    .LockedWidth = True
                    }

                Dim linha2o As New PdfPCell(New Phrase(" ")) With {
                    .FixedHeight = 3}

                tab2o.AddCell(linha2o)

                Arquivo.Add(tab2o)


                ' The chart is rendered to PNG bytes in memory at its current on-screen state, so
                ' the report shows whatever curve the form last drew.
                Dim myMemStream As New MemoryStream()
                Chart1.SaveImage(myMemStream, ChartImageFormat.Png)
                Dim fullsizeImage As Image = Image.GetInstance(myMemStream.GetBuffer())
                ' The data instance is the one that gets rotated and scaled for the second page.
                Dim data As Image = Image.GetInstance(fullsizeImage)
                ' A 90-degree turn runs the chart along the length of the page. It pairs with the
                ' 90-degree text cells, so the whole page reads correctly once turned sideways.
                data.RotationDegrees = 90
                ' Keeps the aspect ratio and uses the smaller of the two scale ratios. For an
                ' image 1254 wide and 800 tall, the ratios are 627/1254 = 0.5 and 800/800 = 1, so
                ' 0.5 applies and the result is 627 × 400.
                data.ScaleToFit(627.0F, 800.0F)
                data.Alignment = iTextSharp.text.Image.ALIGN_CENTER

                ' Starts a fresh page, so the chart page never shares space with the tables above.
                Arquivo.NewPage()

                ' LockedWidth is not set here, so TotalWidth does not fix the size. The table
                ' takes iTextSharp's default 80 percent of the usable width, about 0.8 × 565 ≈ 452
                ' points. The widths sum to 6 parts, which gives the chart column 2.5/6 of that
                ' (about 188 points) and each narrow column about 37.7 points.
                Dim tab8 As New PdfPTable(8) With {
                    .TotalWidth = 500.0F
                }
                Dim stabela8 As Single() = New Single(7) {0.5F, 2.5F, 0.5F, 0.5F, 0.5F, 0.5F, 0.5F, 0.5F}
                tab8.SetWidths(stabela8)

                ' One cell per column in a single row: caption, chart, then six rotated text
                ' columns. On the sideways page they read from top to bottom in the order they are
                ' added.
                Dim c8a1 As New PdfPCell(New Phrase("Representação gráfica da Curva Jominy Teórica para Aços sem teor de Boro", fonte1)) With {
                    .Rotation = 90,
                    .Border = 0,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab8.AddCell(c8a1)
                ' The rotated and scaled chart goes in the wide second column, without a border,
                ' centred across it.
                Dim c8a2 As New PdfPCell(New Jpeg(data)) With {
                    .Border = 0,
                    .HorizontalAlignment = Element.ALIGN_CENTER
                }
                tab8.AddCell(
                    c8a2)
                ' Heading for the two hardness lines that follow.
                Dim c8a3 As New PdfPCell(New Phrase("Dureza HRC do Material:", fonte1)) With {
                    .Rotation = 90,
                    .Border = 0,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab8.AddCell(c8a3)

                ' Half-martensite hardness, taken verbatim from txt_mart and followed by " HRC".
                Dim c8a4 As New PdfPCell(New Phrase("A dureza da amostra a 50% martensita é " + txt_mart.Text + " HRC", fonte1)) With {
                    .Rotation = 90,
                    .Border = 0,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab8.AddCell(c8a4)

                ' Initial hardness from txt_inicial, in the same format.
                Dim c8a5 As New PdfPCell(New Phrase("A dureza inicial da amostra é  " + txt_inicial.Text + " HRC", fonte1)) With {
                    .Rotation = 90,
                    .Border = 0,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab8.AddCell(c8a5)

                ' Heading for the two ideal-diameter lines.
                Dim c8a6 As New PdfPCell(New Phrase("Diâmetro Ideal da Amostra:", fonte1)) With {
                    .Rotation = 90,
                    .Border = 0,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab8.AddCell(c8a6)

                ' Ideal diameter in millimetres from txt_mm, followed by " mm".
                Dim c8a7 As New PdfPCell(New Phrase("Diâmetro Ideal Químico da amostra em milímetros é " + txt_mm.Text + " mm", fonte1)) With {
                    .Rotation = 90,
                    .Border = 0,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab8.AddCell(c8a7)
                ' The same diameter in inches from txt_pol; the inch mark is written as two
                ' apostrophes.
                Dim c8a8 As New PdfPCell(New Phrase("Diâmetro Ideal Químico da amostra em polegadas é " + txt_pol.Text + " ''", fonte1)) With {
                    .Rotation = 90,
                    .Border = 0,
                    .HorizontalAlignment = Element.ALIGN_LEFT,
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                }
                tab8.AddCell(c8a8)

                ' Eight cells fill the eight columns exactly, so the table forms one complete row.
                Arquivo.Add(tab8)
                ' Close writes the remaining PDF structure, including the document properties.
                ' Only after this does the file open as a valid PDF.
                Arquivo.Close()
                ' Shown only after Close has returned.
                MsgBox("Seu Documento ja foi Salvo com Exito!")
            Else
                ' Shown when the save dialog is cancelled; no file is written.
                MsgBox("Ok, salve mais tarde!")
            End If
        Else
            ' Shown when any of the six required fields is empty; the dialog never opens.
            MsgBox("Desculpe, falha na operação!")
        End If
    End Sub

End Class
