' Builds a PDF report of a Jominy hardenability test when Button2 is clicked. Every value comes
' from text boxes on this form, from text boxes on Form6 and from the Chart1 control. The handler
' checks four experimental hardness boxes, asks for a target path, then adds content in page
' order: a header band with the logo, a table of test details, an alloy composition table, a table
' of calculated against experimental hardness at fifteen distances, and on a new page the chart
' with rotated captions. Nothing is computed here: each cell shows its box's text with a fixed
' label or unit around it. The iTextSharp Document must be bound to a PdfWriter and opened before
' content is added, and closed at the end for the file to be complete.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class Form7
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The whole report is produced in one pass inside this handler, on the UI thread, and no state
    ''' is kept between clicks. Each click rebuilds every table from the current contents of the
    ''' boxes, so editing a value and clicking again yields a new file that reflects the edit.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Only the first four experimental boxes are required: txt_esp00 to txt_esp3, the readings
        ' at 0, 3, 5 and 7 mm in the hardness table. Every other box may be empty and then prints
        ' as its label or unit alone. For example, an empty txt_esp5 gives a cell reading " HRC",
        ' and an empty txt_grao gives " mm".
        If (txt_esp00.Text <> "" And txt_esp1.Text <> "" And
           txt_esp2.Text <> "" And txt_esp3.Text <> "") Then
            ' SAVE FILE DIALOG TO CHOOSE WHERE TO CREATE THE FILE AND FILE NAME
            Dim sf As New SaveFileDialog()
            ' The single filter limits the listing to .pdf files. With the dialog's default
            ' AddExtension setting, a name typed without an extension gets .pdf appended from this
            ' filter before it reaches FileName.
            sf.Filter = "PDF Files|*.pdf"
            sf.FilterIndex = 0
            With sf
                ' fileName stays empty unless the user confirms the dialog, and it is read only
                ' inside the OK branch, so an empty path never reaches the FileStream below.
                Dim fileName As String = String.Empty
                ' Any result other than OK skips the whole build and creates no file. The Else
                ' branch further down then tells the user to save later.
                If .ShowDialog() = DialogResult.OK Then
                    fileName = .FileName

                    ' The margin arguments are left, right, top and bottom, each 15 points, on an
                    ' A4 page. Content added later flows inside these margins, and the tables
                    ' below set their own widths and are centred by default.
                    Dim doc As New Document(PageSize.A4, 15F, 15F, 15F, 15F)
                    ' GetInstance attaches the writer to doc, so it has to run before doc.Open.
                    ' FileMode.Create creates the file, or truncates an existing one, as soon as
                    ' the stream is constructed. An earlier report at the same path is therefore
                    ' replaced even if a later step throws.
                    PdfWriter.GetInstance(doc, New FileStream(fileName, FileMode.Create))
                    ' After Open, each doc.Add lays its element onto the current page in call
                    ' order. A page break happens automatically when content overflows, and
                    ' explicitly at the NewPage call before the chart.
                    doc.Open()
                    ' Author, subject and title are stored as document metadata, which a PDF
                    ' viewer shows among the file properties rather than on the page itself.
                    doc.AddAuthor("Programa desenvolvido por Ana Exemplo, aluna do curso de Técnologia em Manutenção Industrial")
                    doc.AddSubject("Ensaio Jominy")
                    doc.AddTitle("Comparação entre Curvas Jominy de Temperabilidade Cálculada e Experimental")

                    ' The logo bitmap comes from the project's embedded resources through the
                    ' strongly typed My.Resources accessor, so no file path is involved.
                    Dim logo0 As Global.System.Drawing.Bitmap = My.Resources.logo1
                    ' The resource bitmap is converted into a System.Drawing.Image through a GDI
                    ' bitmap handle, which is the type that the iTextSharp overload on the next
                    ' line accepts.
                    Dim logo As System.Drawing.Image = System.Drawing.Image.FromHbitmap(logo0.GetHbitmap)
                    ' iTextSharp encodes the System.Drawing image as PNG bytes for embedding in
                    ' the PDF.
                    Dim logoImage = iTextSharp.text.Image.GetInstance(logo, System.Drawing.Imaging.ImageFormat.Png)
                    ' ScaleAbsolute sets the drawn size to 126 by 126 points whatever the bitmap's
                    ' pixel size, so a logo that is not square is stretched. The 126 equals the
                    ' three 42-point header rows stacked beside it.
                    logoImage.ScaleAbsolute(126, 126)
                    ' FONT STYLES
                    Dim fonts As New Font(iTextSharp.text.Font.FontFamily.TIMES_ROMAN, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
                    ' fonts1, 16-point italic, is used only for the top header row built from p2.
                    Dim fonts1 As New Font(iTextSharp.text.Font.FontFamily.TIMES_ROMAN, 16, iTextSharp.text.Font.ITALIC, BaseColor.BLACK)
                    ' fonts2, 11-point bold, is used for the date and for every table cell from
                    ' the test details down to the chart captions.
                    Dim fonts2 As New Font(iTextSharp.text.Font.FontFamily.TIMES_ROMAN, 11, iTextSharp.text.Font.BOLD, BaseColor.BLACK)

                    ' HEADER PARAGRAPH
                    Dim p As New Paragraph("Relatório de Ensaio Jominy com Análise Gráfica Comparativa entre Curva de Temperabilidade Teórica e Prática", fonts)
                    Dim p1 As New Paragraph("Instituto Superior Modelo", fonts)
                    Dim p2 As New Paragraph("Comparação entre Curvas de Temperabilidade Jominy de Aços ao Boro", fonts1)

                    ' The date is built from the current clock, the moment the report is
                    ' generated, and not from any stored test date. Day, month and year are not
                    ' zero-padded and the string starts with a space. For example, day 5 of month
                    ' 3 begins " 5/3/" followed by the year.
                    Dim pinfo As New Paragraph(" " & Now.Day.ToString & "/" & Now.Month.ToString & "/" & Now.Year.ToString, fonts2)
                    ' A one-column table holding a single blank cell draws as a thin bordered
                    ' strip across the page. It serves as a horizontal rule above the header band,
                    ' and the same construction is repeated as table2 and table7.
                    Dim table As New PdfPTable(1)
                    table.TotalWidth = 590.0F
                    ' LockedWidth makes TotalWidth the real width in points. Without it the table
                    ' would be sized as a percentage of the space between the margins.
                    table.LockedWidth = True
                    Dim cell As PdfPCell
                    cell = New PdfPCell(New Phrase(" "))
                    ' FixedHeight of 3 stops the cell from growing to the line height of its blank
                    ' phrase, which keeps the strip a thin rule rather than a blank row.
                    cell.FixedHeight = 3
                    table.AddCell(cell)
                    doc.Add(table)
                    ' The widths 1:2:1 split the 590-point total into 147.5, 295 and 147.5 points.
                    ' The logo takes the first column and each text row spans the other two.
                    Dim table1 As New PdfPTable(3)

                    table1.TotalWidth = 590.0F
                    table1.LockedWidth = True
                    table1.SetWidths({1.0F, 2.0F, 1.0F})

                    ' TITLE OF DOCUMENT
                    Dim x1 As New PdfPCell(New Phrase(p2))
                    x1.Border = 0
                    x1.HorizontalAlignment = Element.ALIGN_CENTER
                    x1.VerticalAlignment = Element.ALIGN_MIDDLE
                    ' Colspan 2 together with the logo's single column fills all three columns of
                    ' a row. Changing it to 1 would leave column 3 free, and the next text cell
                    ' would move into it instead of starting a new row.
                    x1.Colspan = 2
                    x1.FixedHeight = 42
                    Dim x2 As New PdfPCell(New Phrase(p1))
                    x2.Border = 0
                    x2.HorizontalAlignment = Element.ALIGN_CENTER
                    x2.VerticalAlignment = Element.ALIGN_MIDDLE
                    x2.Colspan = 2
                    x2.FixedHeight = 42
                    Dim x3 As New PdfPCell(New Phrase(p))
                    x3.Border = 0
                    x3.HorizontalAlignment = Element.ALIGN_CENTER
                    x3.VerticalAlignment = Element.ALIGN_MIDDLE
                    x3.Colspan = 2
                    x3.FixedHeight = 42

                    ' LOGO IN DOCUMENT
                    Dim x As New PdfPCell(New Jpeg(logoImage))
                    x.Border = 0
                    x.HorizontalAlignment = Element.ALIGN_CENTER
                    x.Rowspan = 4
                    ' The order of AddCell calls decides the layout. The logo must come first to
                    ' take column 1 of the first row. Then x1, x2 and x3 fill columns 2 and 3 of
                    ' successive rows. Adding x1 first would put the subtitle into columns 1 and 2
                    ' instead.
                    table1.AddCell(x)
                    table1.AddCell(x1)
                    table1.AddCell(x2)
                    table1.AddCell(x3)


                    ' The header band is complete once added. The rule below it mirrors the one
                    ' above and closes the band.
                    doc.Add(table1)
                    Dim table2 As New PdfPTable(1)
                    table2.TotalWidth = 590.0F
                    table2.LockedWidth = True
                    Dim cell1 As PdfPCell
                    cell1 = New PdfPCell(New Phrase(" "))
                    cell1.FixedHeight = 3
                    ' This cell mirrors the one in the first rule: blank, bordered and 3 points
                    ' high.
                    table2.AddCell(cell1)
                    doc.Add(table2)

                    ' ADD PARAGRAPH TO DOCUMENT (INFO)
                    doc.Add(New Paragraph(" "))
                    Dim patient As New Paragraph("Informações do Ensaio e da Amostra:", fonts)
                    patient.Alignment = Element.ALIGN_LEFT
                    ' The heading is wrapped in a new Paragraph before being added. The same
                    ' wrapping is used for the two later section headings.
                    doc.Add(New Paragraph(patient))
                    doc.Add(New Paragraph(" "))

                    ' CREATE A TABLE TO STORE THE ENSAY INFORMATIONS
                    Dim table3 As New PdfPTable(2)
                    table3.TotalWidth = 450.0F
                    table3.LockedWidth = True
                    table3.SetWidths({1.0F, 2.0F})

                    ' Cells go in as label then value, so each pair of AddCell calls fills one row
                    ' of the two-column table. Labels are left-aligned and values right-aligned.
                    ' The fixed 17-point height holds a single line of 11-point text and does not
                    ' grow with longer text.
                    Dim exam0 As New PdfPCell(New Phrase("Data de realização do teste", fonts2))
                    exam0.FixedHeight = 17
                    exam0.HorizontalAlignment = Element.ALIGN_LEFT
                    exam0.VerticalAlignment = Element.ALIGN_MIDDLE
                    table3.AddCell(exam0)
                    ' The date paragraph is wrapped in a Phrase. It keeps the fonts2 style it was
                    ' built with and its leading space.
                    Dim exam1 As New PdfPCell(New Phrase(pinfo))
                    exam1.FixedHeight = 17
                    exam1.HorizontalAlignment = Element.ALIGN_RIGHT
                    exam1.VerticalAlignment = Element.ALIGN_MIDDLE
                    table3.AddCell(exam1)

                    Dim exam2 As New PdfPCell(New Phrase("Número do Teste", fonts2))
                    exam2.FixedHeight = 17
                    exam2.HorizontalAlignment = Element.ALIGN_LEFT
                    exam2.VerticalAlignment = Element.ALIGN_MIDDLE
                    table3.AddCell(exam2)
                    ' Test number and sample identification are printed exactly as typed, with no
                    ' prefix or unit.
                    Dim exam3 As New PdfPCell(New Phrase(txt_n.Text, fonts2))
                    exam3.FixedHeight = 17
                    exam3.HorizontalAlignment = Element.ALIGN_RIGHT
                    exam3.VerticalAlignment = Element.ALIGN_MIDDLE
                    table3.AddCell(exam3)

                    Dim exam4 As New PdfPCell(New Phrase("Identificação da Amostra", fonts2))
                    exam4.FixedHeight = 17
                    exam4.HorizontalAlignment = Element.ALIGN_LEFT
                    exam4.VerticalAlignment = Element.ALIGN_MIDDLE
                    table3.AddCell(exam4)
                    Dim exam5 As New PdfPCell(New Phrase(txt_id.Text, fonts2))
                    exam5.FixedHeight = 17
                    exam5.HorizontalAlignment = Element.ALIGN_RIGHT
                    exam5.VerticalAlignment = Element.ALIGN_MIDDLE
                    table3.AddCell(exam5)

                    Dim exam6 As New PdfPCell(New Phrase("Série do Aço", fonts2))
                    exam6.FixedHeight = 17
                    exam6.HorizontalAlignment = Element.ALIGN_LEFT
                    exam6.VerticalAlignment = Element.ALIGN_MIDDLE
                    table3.AddCell(exam6)
                    ' The steel series gets the fixed prefix "Aço " in front of the typed text.
                    ' The same txt_serie text is repeated later in the boron-factor caption beside
                    ' the chart.
                    Dim exam7 As New PdfPCell(New Phrase("Aço " + txt_serie.Text, fonts2))
                    exam7.FixedHeight = 17
                    exam7.HorizontalAlignment = Element.ALIGN_RIGHT
                    exam7.VerticalAlignment = Element.ALIGN_MIDDLE
                    table3.AddCell(exam7)

                    Dim exam8 As New PdfPCell(New Phrase("Tamanho de Grão", fonts2))
                    exam8.FixedHeight = 17
                    exam8.HorizontalAlignment = Element.ALIGN_LEFT
                    exam8.VerticalAlignment = Element.ALIGN_MIDDLE
                    table3.AddCell(exam8)
                    ' Units are appended as text after the typed value: " mm" for grain size here
                    ' and " °C" for the heating temperature below. A value typed with its own unit
                    ' would show the unit twice.
                    Dim exam9 As New PdfPCell(New Phrase(txt_grao.Text + " mm", fonts2))
                    exam9.FixedHeight = 17
                    exam9.HorizontalAlignment = Element.ALIGN_RIGHT
                    exam9.VerticalAlignment = Element.ALIGN_MIDDLE
                    table3.AddCell(exam9)

                    Dim exam10 As New PdfPCell(New Phrase("Temperatura de Aquecimento", fonts2))
                    exam10.FixedHeight = 17
                    exam10.HorizontalAlignment = Element.ALIGN_LEFT
                    exam10.VerticalAlignment = Element.ALIGN_MIDDLE
                    table3.AddCell(exam10)
                    Dim exam11 As New PdfPCell(New Phrase(txt_T.Text + " °C", fonts2))
                    exam11.FixedHeight = 17
                    exam11.HorizontalAlignment = Element.ALIGN_RIGHT
                    exam11.VerticalAlignment = Element.ALIGN_MIDDLE
                    table3.AddCell(exam11)

                    Dim exam12 As New PdfPCell(New Phrase("Processo de Fabricação", fonts2))
                    exam12.FixedHeight = 17
                    exam12.HorizontalAlignment = Element.ALIGN_LEFT
                    exam12.VerticalAlignment = Element.ALIGN_MIDDLE
                    table3.AddCell(exam12)
                    ' The manufacturing line is a fixed sentence ending in the typed process name,
                    ' in the value column, right-aligned like the other values.
                    Dim exam13 As New PdfPCell(New Phrase("Amostra fabricada por " + txt_fab.Text, fonts2))
                    exam13.FixedHeight = 17
                    exam13.HorizontalAlignment = Element.ALIGN_RIGHT
                    exam13.VerticalAlignment = Element.ALIGN_MIDDLE
                    table3.AddCell(exam13)

                    ' Seven label and value rows make up the test details. The whole table is
                    ' added at once, after every cell is in place.
                    doc.Add(table3)

                    ' Elementos de Liga
                    doc.Add(New Paragraph(" "))
                    Dim Elem As New Paragraph("Porcentagem de Elementos de Liga da amostra:", fonts)
                    Elem.Alignment = Element.ALIGN_LEFT
                    doc.Add(New Paragraph(Elem))
                    doc.Add(New Paragraph(" "))

                    ' Eleven columns with weights 2 + 10 × 1 = 12 give 455/12 ≈ 37.9 points to
                    ' each element column and about 75.8 to the row-label column. The table has
                    ' four rows of 11 cells, 44 AddCell calls in all. A row with one cell more or
                    ' fewer would shift every later value one column over.
                    Dim table4 As New PdfPTable(11)
                    table4.TotalWidth = 455.0F
                    table4.LockedWidth = True
                    table4.SetWidths({2.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F})
                    ' The header row is a label cell followed by ten element symbols. Their order
                    ' fixes the column in which each value in the three rows below appears.
                    Dim med1 As New PdfPCell(New Phrase("Elemento", fonts2))
                    med1.FixedHeight = 17
                    med1.HorizontalAlignment = Element.ALIGN_CENTER
                    med1.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med1)
                    ' Every cell in this table is centred both ways and 17 points high, so the
                    ' grid has even rows regardless of the text inside.
                    Dim med2 As New PdfPCell(New Phrase("C", fonts2))
                    med2.FixedHeight = 17
                    med2.HorizontalAlignment = Element.ALIGN_CENTER
                    med2.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med2)
                    Dim med3 As New PdfPCell(New Phrase("Si", fonts2))
                    med3.FixedHeight = 17
                    med3.HorizontalAlignment = Element.ALIGN_CENTER
                    med3.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med3)
                    Dim med4 As New PdfPCell(New Phrase("Mn", fonts2))
                    med4.FixedHeight = 17
                    med4.HorizontalAlignment = Element.ALIGN_CENTER
                    med4.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med4)
                    Dim med5 As New PdfPCell(New Phrase("Ni", fonts2))
                    med5.FixedHeight = 17
                    med5.HorizontalAlignment = Element.ALIGN_CENTER
                    med5.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med5)
                    Dim med5a As New PdfPCell(New Phrase("Cr", fonts2))
                    med5a.FixedHeight = 17
                    med5a.HorizontalAlignment = Element.ALIGN_CENTER
                    med5a.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med5a)
                    Dim med6 As New PdfPCell(New Phrase("Mo", fonts2))
                    med6.FixedHeight = 17
                    med6.HorizontalAlignment = Element.ALIGN_CENTER
                    med6.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med6)
                    Dim med7 As New PdfPCell(New Phrase("Cu", fonts2))
                    med7.FixedHeight = 17
                    med7.HorizontalAlignment = Element.ALIGN_CENTER
                    med7.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med7)
                    Dim med8 As New PdfPCell(New Phrase("V", fonts2))
                    med8.FixedHeight = 17
                    med8.HorizontalAlignment = Element.ALIGN_CENTER
                    med8.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med8)
                    Dim med9 As New PdfPCell(New Phrase("Zr", fonts2))
                    med9.FixedHeight = 17
                    med9.HorizontalAlignment = Element.ALIGN_CENTER
                    med9.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med9)
                    Dim med10 As New PdfPCell(New Phrase("Bo", fonts2))
                    med10.FixedHeight = 17
                    med10.HorizontalAlignment = Element.ALIGN_CENTER
                    med10.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med10)
                    ' The "%Real" row starts here. It is followed by this form's ten composition
                    ' boxes in the same column order as the symbols above.
                    Dim med11 As New PdfPCell(New Phrase("%Real", fonts2))
                    med11.FixedHeight = 17
                    med11.HorizontalAlignment = Element.ALIGN_CENTER
                    med11.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med11)
                    ' Each composition value is placed as raw text, with no parsing, rounding or
                    ' "%" sign, so the cell shows exactly what the box holds.
                    Dim med12 As New PdfPCell(New Phrase(txt_C.Text, fonts2))
                    med12.FixedHeight = 17
                    med12.HorizontalAlignment = Element.ALIGN_CENTER
                    med12.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med12)
                    Dim med13 As New PdfPCell(New Phrase(txt_Si.Text, fonts2))
                    med13.FixedHeight = 17
                    med13.HorizontalAlignment = Element.ALIGN_CENTER
                    med13.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med13)
                    Dim med14 As New PdfPCell(New Phrase(txt_Mg.Text, fonts2))
                    med14.FixedHeight = 17
                    med14.HorizontalAlignment = Element.ALIGN_CENTER
                    med14.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med14)
                    Dim med15 As New PdfPCell(New Phrase(txt_Ni.Text, fonts2))
                    med15.FixedHeight = 17
                    med15.HorizontalAlignment = Element.ALIGN_CENTER
                    med15.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med15)
                    Dim med15a As New PdfPCell(New Phrase(txt_Cr.Text, fonts2))
                    med15a.FixedHeight = 17
                    med15a.HorizontalAlignment = Element.ALIGN_CENTER
                    med15a.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med15a)
                    Dim med16 As New PdfPCell(New Phrase(txt_Mo.Text, fonts2))
                    med16.FixedHeight = 17
                    med16.HorizontalAlignment = Element.ALIGN_CENTER
                    med16.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med16)
                    Dim med17 As New PdfPCell(New Phrase(txt_Cu.Text, fonts2))
                    med17.FixedHeight = 17
                    med17.HorizontalAlignment = Element.ALIGN_CENTER
                    med17.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med17)
                    Dim med18 As New PdfPCell(New Phrase(txt_V.Text, fonts2))
                    med18.FixedHeight = 17
                    med18.HorizontalAlignment = Element.ALIGN_CENTER
                    med18.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med18)
                    Dim med19 As New PdfPCell(New Phrase(txt_Zr.Text, fonts2))
                    med19.FixedHeight = 17
                    med19.HorizontalAlignment = Element.ALIGN_CENTER
                    med19.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med19)
                    Dim med20 As New PdfPCell(New Phrase(txt_Bo.Text, fonts2))
                    med20.FixedHeight = 17
                    med20.HorizontalAlignment = Element.ALIGN_CENTER
                    med20.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med20)
                    ' The "%Min" row reads its ten values from Form6 rather than from this form.
                    Dim med21 As New PdfPCell(New Phrase("%Min", fonts2))
                    med21.FixedHeight = 17
                    med21.HorizontalAlignment = Element.ALIGN_CENTER
                    med21.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med21)
                    ' Form6 is referenced by its class name, which in Visual Basic goes through
                    ' the default form instance. The values are whatever that shared instance
                    ' holds at this moment. If it has not been created yet, the first access
                    ' creates it with its initial values.
                    Dim med22 As New PdfPCell(New Phrase(Form6.Txt_Cmin.Text, fonts2))
                    med22.FixedHeight = 17
                    med22.HorizontalAlignment = Element.ALIGN_CENTER
                    med22.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med22)
                    Dim med23 As New PdfPCell(New Phrase(Form6.Txt_SiMin.Text, fonts2))
                    med23.FixedHeight = 17
                    med23.HorizontalAlignment = Element.ALIGN_CENTER
                    med23.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med23)
                    Dim med24 As New PdfPCell(New Phrase(Form6.Txt_MgMin.Text, fonts2))
                    med24.FixedHeight = 17
                    med24.HorizontalAlignment = Element.ALIGN_CENTER
                    med24.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med24)
                    Dim med25 As New PdfPCell(New Phrase(Form6.Txt_NiMin.Text, fonts2))
                    med25.FixedHeight = 17
                    med25.HorizontalAlignment = Element.ALIGN_CENTER
                    med25.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med25)
                    Dim med25a As New PdfPCell(New Phrase(Form6.Txt_CrMin.Text, fonts2))
                    med25a.FixedHeight = 17
                    med25a.HorizontalAlignment = Element.ALIGN_CENTER
                    med25a.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med25a)
                    Dim med26 As New PdfPCell(New Phrase(Form6.Txt_MoMin.Text, fonts2))
                    med26.FixedHeight = 17
                    med26.HorizontalAlignment = Element.ALIGN_CENTER
                    med26.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med26)
                    Dim med27 As New PdfPCell(New Phrase(Form6.Txt_CuMin.Text, fonts2))
                    med27.FixedHeight = 17
                    med27.HorizontalAlignment = Element.ALIGN_CENTER
                    med27.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med27)
                    Dim med28 As New PdfPCell(New Phrase(Form6.Txt_VMin.Text, fonts2))
                    med28.FixedHeight = 17
                    med28.HorizontalAlignment = Element.ALIGN_CENTER
                    med28.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med28)
                    Dim med29 As New PdfPCell(New Phrase(Form6.Txt_ZrMin.Text, fonts2))
                    med29.FixedHeight = 17
                    med29.HorizontalAlignment = Element.ALIGN_CENTER
                    med29.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med29)
                    Dim med30 As New PdfPCell(New Phrase(Form6.Txt_BoMin.Text, fonts2))
                    med30.FixedHeight = 17
                    med30.HorizontalAlignment = Element.ALIGN_CENTER
                    med30.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med30)
                    ' The "%Max" row reads its ten values from Form6's default instance as well,
                    ' in the same column order as the symbols and the minimum row.
                    Dim med31 As New PdfPCell(New Phrase("%Max", fonts2))
                    med31.FixedHeight = 17
                    med31.HorizontalAlignment = Element.ALIGN_CENTER
                    med31.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med31)
                    Dim med32 As New PdfPCell(New Phrase(Form6.Txt_CMax.Text, fonts2))
                    med32.FixedHeight = 17
                    med32.HorizontalAlignment = Element.ALIGN_CENTER
                    med32.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med32)
                    Dim med33 As New PdfPCell(New Phrase(Form6.Txt_SiMax.Text, fonts2))
                    med33.FixedHeight = 17
                    med33.HorizontalAlignment = Element.ALIGN_CENTER
                    med33.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med33)
                    Dim med34 As New PdfPCell(New Phrase(Form6.Txt_MgMax.Text, fonts2))
                    med34.FixedHeight = 17
                    med34.HorizontalAlignment = Element.ALIGN_CENTER
                    med34.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med34)
                    Dim med35 As New PdfPCell(New Phrase(Form6.Txt_NiMax.Text, fonts2))
                    med35.FixedHeight = 17
                    med35.HorizontalAlignment = Element.ALIGN_CENTER
                    med35.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med35)
                    Dim med35a As New PdfPCell(New Phrase(Form6.Txt_CrMax.Text, fonts2))
                    med35a.FixedHeight = 17
                    med35a.HorizontalAlignment = Element.ALIGN_CENTER
                    med35a.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med35a)
                    Dim med36 As New PdfPCell(New Phrase(Form6.Txt_MoMax.Text, fonts2))
                    med36.FixedHeight = 17
                    med36.HorizontalAlignment = Element.ALIGN_CENTER
                    med36.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med36)
                    Dim med37 As New PdfPCell(New Phrase(Form6.Txt_CuMax.Text, fonts2))
                    med37.FixedHeight = 17
                    med37.HorizontalAlignment = Element.ALIGN_CENTER
                    med37.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med37)
                    Dim med38 As New PdfPCell(New Phrase(Form6.Txt_VMax.Text, fonts2))
                    med38.FixedHeight = 17
                    med38.HorizontalAlignment = Element.ALIGN_CENTER
                    med38.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med38)
                    Dim med39 As New PdfPCell(New Phrase(Form6.Txt_ZrMax.Text, fonts2))
                    med39.FixedHeight = 17
                    med39.HorizontalAlignment = Element.ALIGN_CENTER
                    med39.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med39)
                    Dim med40 As New PdfPCell(New Phrase(Form6.Txt_BoMax.Text, fonts2))
                    med40.FixedHeight = 17
                    med40.HorizontalAlignment = Element.ALIGN_CENTER
                    med40.VerticalAlignment = Element.ALIGN_MIDDLE
                    table4.AddCell(med40)

                    ' The composition block is added as one table, followed by a blank line and
                    ' the hardness section heading.
                    doc.Add(table4)

                    doc.Add(New Paragraph(" "))

                    Dim exam14 As New Paragraph("Valores de Dureza Rockwell C Teóricos e Práticos em cada Ponto de Jominy de verificação:", fonts)
                    exam14.Alignment = Element.ALIGN_LEFT
                    doc.Add(New Paragraph(exam14))
                    doc.Add(New Paragraph(" "))

                    ' Three equal columns split the 500-point width into about 166.7 points each.
                    ' The columns hold the position label, the calculated hardness and the
                    ' experimental hardness.
                    Dim table5 As New PdfPTable(3)
                    table5.TotalWidth = 500.0F
                    table5.LockedWidth = True
                    table5.SetWidths({1.0F, 1.0F, 1.0F})

                    ' The header row is 40 points high rather than 17, leaving room for these
                    ' longer labels to wrap onto several lines within a 166.7-point column.
                    Dim exam15 As New PdfPCell(New Phrase("Ponto Jominy de Verificação de Dureza", fonts2))
                    exam15.FixedHeight = 40
                    exam15.HorizontalAlignment = Element.ALIGN_CENTER
                    exam15.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam15)
                    Dim exam16 As New PdfPCell(New Phrase("Valores de dureza HRC Calculados pelo Software", fonts2))
                    exam16.FixedHeight = 40
                    exam16.HorizontalAlignment = Element.ALIGN_CENTER
                    exam16.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam16)
                    Dim exam16a As New PdfPCell(New Phrase("Valores de dureza HRC Experimentais", fonts2))
                    exam16a.FixedHeight = 40
                    exam16a.HorizontalAlignment = Element.ALIGN_CENTER
                    exam16a.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam16a)

                    ' Each position row is three cells: label, calculated value and experimental
                    ' value. Row k reads the boxes with index k − 1, so PJ1 uses txt_00 and
                    ' txt_esp00, and PJ15 uses txt_14 and txt_esp14. The distances in the labels
                    ' are fixed text here.
                    Dim exam17 As New PdfPCell(New Phrase("PJ1 - (00 mm)", fonts2))
                    exam17.FixedHeight = 17
                    exam17.HorizontalAlignment = Element.ALIGN_LEFT
                    exam17.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam17)
                    ' Calculated values come from the txt_ boxes and experimental values from the
                    ' txt_esp boxes. Both get " HRC" appended and are centred, while the position
                    ' label is left-aligned.
                    Dim exam18 As New PdfPCell(New Phrase(txt_00.Text + " HRC", fonts2))
                    exam18.FixedHeight = 17
                    exam18.HorizontalAlignment = Element.ALIGN_CENTER
                    exam18.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam18)
                    Dim exam19 As New PdfPCell(New Phrase(txt_esp00.Text + " HRC", fonts2))
                    exam19.FixedHeight = 17
                    exam19.HorizontalAlignment = Element.ALIGN_CENTER
                    exam19.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam19)

                    Dim exam20 As New PdfPCell(New Phrase("PJ2 - (03 mm)", fonts2))
                    exam20.FixedHeight = 17
                    exam20.HorizontalAlignment = Element.ALIGN_LEFT
                    exam20.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam20)
                    Dim exam21 As New PdfPCell(New Phrase(txt_1.Text + " HRC", fonts2))
                    exam21.FixedHeight = 17
                    exam21.HorizontalAlignment = Element.ALIGN_CENTER
                    exam21.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam21)
                    Dim exam22 As New PdfPCell(New Phrase(txt_esp1.Text + " HRC", fonts2))
                    exam22.FixedHeight = 17
                    exam22.HorizontalAlignment = Element.ALIGN_CENTER
                    exam22.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam22)

                    Dim exam23 As New PdfPCell(New Phrase("PJ3 - (05 mm)", fonts2))
                    exam23.FixedHeight = 17
                    exam23.HorizontalAlignment = Element.ALIGN_LEFT
                    exam23.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam23)
                    Dim exam24 As New PdfPCell(New Phrase(txt_2.Text + " HRC", fonts2))
                    exam24.FixedHeight = 17
                    exam24.HorizontalAlignment = Element.ALIGN_CENTER
                    exam24.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam24)
                    Dim exam25 As New PdfPCell(New Phrase(txt_esp2.Text + " HRC", fonts2))
                    exam25.FixedHeight = 17
                    exam25.HorizontalAlignment = Element.ALIGN_CENTER
                    exam25.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam25)

                    Dim exam26 As New PdfPCell(New Phrase("PJ4 - (07 mm)", fonts2))
                    exam26.FixedHeight = 17
                    exam26.HorizontalAlignment = Element.ALIGN_LEFT
                    exam26.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam26)
                    Dim exam27 As New PdfPCell(New Phrase(txt_3.Text + " HRC", fonts2))
                    exam27.FixedHeight = 17
                    exam27.HorizontalAlignment = Element.ALIGN_CENTER
                    exam27.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam27)
                    Dim exam28 As New PdfPCell(New Phrase(txt_esp3.Text + " HRC", fonts2))
                    exam28.FixedHeight = 17
                    exam28.HorizontalAlignment = Element.ALIGN_CENTER
                    exam28.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam28)

                    Dim exam29 As New PdfPCell(New Phrase("PJ5 - (09 mm)", fonts2))
                    exam29.FixedHeight = 17
                    exam29.HorizontalAlignment = Element.ALIGN_LEFT
                    exam29.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam29)
                    Dim exam30 As New PdfPCell(New Phrase(txt_4.Text + " HRC", fonts2))
                    exam30.FixedHeight = 17
                    exam30.HorizontalAlignment = Element.ALIGN_CENTER
                    exam30.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam30)
                    ' From PJ5 on, the experimental boxes are not covered by the check at the top
                    ' of the handler. An empty one prints as " HRC" alone, and the row is still
                    ' drawn.
                    Dim exam31 As New PdfPCell(New Phrase(txt_esp4.Text + " HRC", fonts2))
                    exam31.FixedHeight = 17
                    exam31.HorizontalAlignment = Element.ALIGN_CENTER
                    exam31.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam31)

                    Dim exam32 As New PdfPCell(New Phrase("PJ6 - (11 mm)", fonts2))
                    exam32.FixedHeight = 17
                    exam32.HorizontalAlignment = Element.ALIGN_LEFT
                    exam32.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam32)
                    Dim exam33 As New PdfPCell(New Phrase(txt_5.Text + " HRC", fonts2))
                    exam33.FixedHeight = 17
                    exam33.HorizontalAlignment = Element.ALIGN_CENTER
                    exam33.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam33)
                    Dim exam34 As New PdfPCell(New Phrase(txt_esp5.Text + " HRC", fonts2))
                    exam34.FixedHeight = 17
                    exam34.HorizontalAlignment = Element.ALIGN_CENTER
                    exam34.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam34)

                    Dim exam35 As New PdfPCell(New Phrase("PJ7 - (13 mm)", fonts2))
                    exam35.FixedHeight = 17
                    exam35.HorizontalAlignment = Element.ALIGN_LEFT
                    exam35.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam35)
                    Dim exam36 As New PdfPCell(New Phrase(txt_6.Text + " HRC", fonts2))
                    exam36.FixedHeight = 17
                    exam36.HorizontalAlignment = Element.ALIGN_CENTER
                    exam36.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam36)
                    Dim exam37 As New PdfPCell(New Phrase(txt_esp6.Text + " HRC", fonts2))
                    exam37.FixedHeight = 17
                    exam37.HorizontalAlignment = Element.ALIGN_CENTER
                    exam37.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam37)

                    Dim exam38 As New PdfPCell(New Phrase("PJ8 - (15 mm)", fonts2))
                    exam38.FixedHeight = 17
                    exam38.HorizontalAlignment = Element.ALIGN_LEFT
                    exam38.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam38)
                    Dim exam39 As New PdfPCell(New Phrase(txt_7.Text + " HRC", fonts2))
                    exam39.FixedHeight = 17
                    exam39.HorizontalAlignment = Element.ALIGN_CENTER
                    exam39.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam39)
                    Dim exam40 As New PdfPCell(New Phrase(txt_esp7.Text + " HRC", fonts2))
                    exam40.FixedHeight = 17
                    exam40.HorizontalAlignment = Element.ALIGN_CENTER
                    exam40.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam40)

                    ' The position spacing changes here: labels run in 2 mm steps up to 15 mm,
                    ' then in 5 mm steps from 20 to 50 mm.
                    Dim exam41 As New PdfPCell(New Phrase("PJ9 - (20 mm)", fonts2))
                    exam41.FixedHeight = 17
                    exam41.HorizontalAlignment = Element.ALIGN_LEFT
                    exam41.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam41)
                    Dim exam42 As New PdfPCell(New Phrase(txt_8.Text + " HRC", fonts2))
                    exam42.FixedHeight = 17
                    exam42.HorizontalAlignment = Element.ALIGN_CENTER
                    exam42.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam42)
                    Dim exam43 As New PdfPCell(New Phrase(txt_esp8.Text + " HRC", fonts2))
                    exam43.FixedHeight = 17
                    exam43.HorizontalAlignment = Element.ALIGN_CENTER
                    exam43.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam43)

                    Dim exam44 As New PdfPCell(New Phrase("PJ10 - (25 mm)", fonts2))
                    exam44.FixedHeight = 17
                    exam44.HorizontalAlignment = Element.ALIGN_LEFT
                    exam44.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam44)
                    Dim exam45 As New PdfPCell(New Phrase(txt_9.Text + " HRC", fonts2))
                    exam45.FixedHeight = 17
                    exam45.HorizontalAlignment = Element.ALIGN_CENTER
                    exam45.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam45)
                    Dim exam46 As New PdfPCell(New Phrase(txt_esp9.Text + " HRC", fonts2))
                    exam46.FixedHeight = 17
                    exam46.HorizontalAlignment = Element.ALIGN_CENTER
                    exam46.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam46)

                    Dim exam47 As New PdfPCell(New Phrase("PJ11 - (30 mm)", fonts2))
                    exam47.FixedHeight = 17
                    exam47.HorizontalAlignment = Element.ALIGN_LEFT
                    exam47.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam47)
                    Dim exam48 As New PdfPCell(New Phrase(txt_10.Text + " HRC", fonts2))
                    exam48.FixedHeight = 17
                    exam48.HorizontalAlignment = Element.ALIGN_CENTER
                    exam48.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam48)
                    Dim exam49 As New PdfPCell(New Phrase(txt_esp10.Text + " HRC", fonts2))
                    exam49.FixedHeight = 17
                    exam49.HorizontalAlignment = Element.ALIGN_CENTER
                    exam49.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam49)

                    Dim exam50 As New PdfPCell(New Phrase("PJ12 - (35 mm)", fonts2))
                    exam50.FixedHeight = 17
                    exam50.HorizontalAlignment = Element.ALIGN_LEFT
                    exam50.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam50)
                    Dim exam51 As New PdfPCell(New Phrase(txt_11.Text + " HRC", fonts2))
                    exam51.FixedHeight = 17
                    exam51.HorizontalAlignment = Element.ALIGN_CENTER
                    exam51.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam51)
                    Dim exam52 As New PdfPCell(New Phrase(txt_esp11.Text + " HRC", fonts2))
                    exam52.FixedHeight = 17
                    exam52.HorizontalAlignment = Element.ALIGN_CENTER
                    exam52.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam52)

                    Dim exam53 As New PdfPCell(New Phrase("PJ13 - (40 mm)", fonts2))
                    exam53.FixedHeight = 17
                    exam53.HorizontalAlignment = Element.ALIGN_LEFT
                    exam53.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam53)
                    Dim exam54 As New PdfPCell(New Phrase(txt_12.Text + " HRC", fonts2))
                    exam54.FixedHeight = 17
                    exam54.HorizontalAlignment = Element.ALIGN_CENTER
                    exam54.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam54)
                    Dim exam55 As New PdfPCell(New Phrase(txt_esp12.Text + " HRC", fonts2))
                    exam55.FixedHeight = 17
                    exam55.HorizontalAlignment = Element.ALIGN_CENTER
                    exam55.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam55)

                    Dim exam56 As New PdfPCell(New Phrase("PJ14 - (45 mm)", fonts2))
                    exam56.FixedHeight = 17
                    exam56.HorizontalAlignment = Element.ALIGN_LEFT
                    exam56.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam56)
                    Dim exam57 As New PdfPCell(New Phrase(txt_13.Text + " HRC", fonts2))
                    exam57.FixedHeight = 17
                    exam57.HorizontalAlignment = Element.ALIGN_CENTER
                    exam57.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam57)
                    Dim exam58 As New PdfPCell(New Phrase(txt_esp13.Text + " HRC", fonts2))
                    exam58.FixedHeight = 17
                    exam58.HorizontalAlignment = Element.ALIGN_CENTER
                    exam58.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam58)

                    Dim exam59 As New PdfPCell(New Phrase("PJ15 - (50 mm)", fonts2))
                    exam59.FixedHeight = 17
                    exam59.HorizontalAlignment = Element.ALIGN_LEFT
                    exam59.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam59)
                    Dim exam60 As New PdfPCell(New Phrase(txt_14.Text + " HRC", fonts2))
                    exam60.FixedHeight = 17
                    exam60.HorizontalAlignment = Element.ALIGN_CENTER
                    exam60.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam60)
                    Dim exam61 As New PdfPCell(New Phrase(txt_esp14.Text + " HRC", fonts2))
                    exam61.FixedHeight = 17
                    exam61.HorizontalAlignment = Element.ALIGN_CENTER
                    exam61.VerticalAlignment = Element.ALIGN_MIDDLE
                    table5.AddCell(exam61)

                    ' Fifteen position rows under the header row complete the hardness table. It
                    ' is the last element laid out on the portrait pages before the chart.
                    doc.Add(table5)

                    doc.Add(New Paragraph(" "))
                    ' Add a table-line-break (empty row)
                    Dim table7 As New PdfPTable(1)
                    table7.TotalWidth = 590.0F
                    table7.LockedWidth = True
                    Dim cell7 As PdfPCell
                    cell7 = New PdfPCell(New Phrase(" "))
                    cell7.FixedHeight = 3
                    table7.AddCell(cell7)
                    doc.Add(table7)

                    ' The chart is rendered straight into memory as PNG, so no temporary file is
                    ' written. It shows whatever series Chart1 is displaying when the button is
                    ' clicked.
                    Dim chartImage As New MemoryStream()
                    Chart1.SaveImage(chartImage, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)

                    ' These bytes are the PNG saved just above.
                    Dim chartPng As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(chartImage.GetBuffer)
                    ' Rotate and resize the chart image
                    Dim bmpSketch As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(chartPng)
                    ' A quarter turn makes the chart read correctly when the page is held in
                    ' landscape, matching the captions that are also rotated by 90 degrees.
                    bmpSketch.RotationDegrees = 90.0F
                    ' ScaleToFit keeps the aspect ratio and picks a single factor so that the
                    ' image fits within 627 by 800 points without exceeding either bound.
                    bmpSketch.ScaleToFit(627.0F, 800.0F)
                    bmpSketch.Alignment = Element.ALIGN_CENTER
                    ' NewPage starts a fresh page so that the rotated chart block never begins
                    ' partway down the hardness table's page.
                    doc.NewPage()

                    ' This is one row of nine cells: the caption, the chart, then seven text cells.
                    ' Once the page is turned to landscape, column order from left to right
                    ' becomes reading order from top to bottom. A tenth cell would start a second
                    ' row instead of adding another line.
                    Dim table6 As New PdfPTable(9)
                    table6.TotalWidth = 500.0F
                    ' The weights total 0.5 + 2.5 + 7 × 0.5 = 6.5, so the chart column gets 2.5/6.5
                    ' of the width and each text column 0.5/6.5.
                    table6.SetWidths({0.5F, 2.5F, 0.5F, 0.5F, 0.5F, 0.5F, 0.5F, 0.5F, 0.5F})

                    ' Caption cells use Rotation = 90 so that their text runs along the page's
                    ' long edge. PdfPCell accepts only multiples of 90 for Rotation, and the chart
                    ' image itself is rotated separately.
                    Dim chart2 As New PdfPCell(New Phrase("Gráfico de Comparação das Curvas de Temperabilidade Jominy Teórica e Prática para Aços ao Boro", fonts2))
                    chart2.Rotation = 90
                    chart2.Border = 0
                    chart2.HorizontalAlignment = Element.ALIGN_CENTER
                    chart2.VerticalAlignment = Element.ALIGN_MIDDLE
                    table6.AddCell(chart2)
                    ' The scaled and rotated chart image goes into a borderless cell in the wide
                    ' 2.5-weight column, centred horizontally.
                    Dim chart3 As New PdfPCell(New iTextSharp.text.Jpeg(bmpSketch))
                    chart3.Border = 0
                    chart3.HorizontalAlignment = Element.ALIGN_CENTER
                    table6.AddCell(chart3)
                    ' The boron-factor sentence combines txt_FBreal with the same series text
                    ' shown earlier as "Aço …", so both places always name the same steel.
                    Dim chart4 As New PdfPCell(New Phrase("Fator de Boro Real: " & txt_FBreal.Text & ", para o aço " & txt_serie.Text & " nas condições desta análise.", fonts2))
                    chart4.Rotation = 90
                    chart4.Border = 0
                    chart4.HorizontalAlignment = Element.ALIGN_LEFT
                    chart4.VerticalAlignment = Element.ALIGN_MIDDLE
                    table6.AddCell(chart4)
                    ' "Dureza HRC do Material:" and, further on, "Diâmetro Ideal Calculado da
                    ' Amostra:" are sub-headings with no value of their own. The cells after each
                    ' one carry the figures.
                    Dim chart5 As New PdfPCell(New Phrase("Dureza HRC do Material:", fonts2))
                    chart5.Rotation = 90
                    chart5.Border = 0
                    chart5.HorizontalAlignment = Element.ALIGN_LEFT
                    chart5.VerticalAlignment = Element.ALIGN_MIDDLE
                    table6.AddCell(chart5)
                    ' Hardness at 50% martensite and initial hardness are read from txt_mart and
                    ' txt_inicial as typed or filled in elsewhere. Nothing is recalculated here.
                    Dim chart6 As New PdfPCell(New Phrase("A dureza Calculada da amostra a 50% martensita é " & txt_mart.Text & " HRC", fonts2))
                    chart6.Rotation = 90
                    chart6.Border = 0
                    chart6.HorizontalAlignment = Element.ALIGN_LEFT
                    chart6.VerticalAlignment = Element.ALIGN_MIDDLE
                    table6.AddCell(chart6)
                    Dim chart7 As New PdfPCell(New Phrase("A dureza inicial Calculada da amostra é  " & txt_inicial.Text & " HRC", fonts2))
                    chart7.Rotation = 90
                    chart7.Border = 0
                    chart7.HorizontalAlignment = Element.ALIGN_LEFT
                    chart7.VerticalAlignment = Element.ALIGN_MIDDLE
                    table6.AddCell(chart7)
                    Dim chart8 As New PdfPCell(New Phrase("Diâmetro Ideal Calculado da Amostra:", fonts2))
                    chart8.Rotation = 90
                    chart8.Border = 0
                    chart8.HorizontalAlignment = Element.ALIGN_LEFT
                    chart8.VerticalAlignment = Element.ALIGN_MIDDLE
                    table6.AddCell(chart8)
                    ' The ideal diameter appears twice, once from txt_mm with " mm" and once from
                    ' txt_pol in the next cell. The two are independent boxes and are not
                    ' converted from one another here.
                    Dim chart9 As New PdfPCell(New Phrase("Diâmetro Ideal Quimico Calculado da amostra em milimetros é " & txt_mm.Text & " mm", fonts2))
                    chart9.Rotation = 90
                    chart9.Border = 0
                    chart9.HorizontalAlignment = Element.ALIGN_LEFT
                    chart9.VerticalAlignment = Element.ALIGN_MIDDLE
                    table6.AddCell(chart9)
                    ' The two apostrophes after the value stand for the inch mark.
                    Dim chart10 As New PdfPCell(New Phrase("Diâmetro Ideal Quimico Calculado da amostra em polegadas é " & txt_pol.Text & " ''", fonts2))
                    chart10.Rotation = 90
                    chart10.Border = 0
                    chart10.HorizontalAlignment = Element.ALIGN_LEFT
                    chart10.VerticalAlignment = Element.ALIGN_MIDDLE
                    table6.AddCell(chart10)
                    ' The nine-cell row is added as a single table, which is why the caption, the
                    ' chart and the seven text lines stay together on the chart page.
                    doc.Add(table6)

                    ' Close finishes the last page and writes the rest of the PDF structure. With
                    ' the writer's default settings it also closes the FileStream handed to
                    ' GetInstance. The file is not a readable PDF until this call returns.
                    doc.Close()
                    ' The success message appears only after Close returns. An exception thrown
                    ' earlier leaves the handler without any message, and the file created at
                    ' fileName stays on disk with whatever had been written.
                    MsgBox("Seu Documento ja foi Salvo com Exito!")
                Else
                    ' Reached when the save dialog is cancelled. No file is created, and the boxes
                    ' keep their values for a later attempt.
                    MsgBox("Ok, salve mais tarde!")
                End If
            End With

        Else
            ' Reached when any of the four required experimental boxes is empty. The message does
            ' not say which box, and no save dialog is shown.
            MsgBox("Desculpe, falha na operação!")

        End If
    End Sub
End Class
