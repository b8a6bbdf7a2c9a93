Partial Class Form4
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title5 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.GB_6 = New System.Windows.Forms.GroupBox()
        Me.txt_T = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_grao = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt_fab = New System.Windows.Forms.TextBox()
        Me.txt_id = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txt_n = New System.Windows.Forms.TextBox()
        Me.txt_serie = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Btt_limpar = New System.Windows.Forms.Button()
        Me.Btt_calcular = New System.Windows.Forms.Button()
        Me.Btt_relatorio = New System.Windows.Forms.Button()
        Me.Btt_grafico = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GB_5 = New System.Windows.Forms.GroupBox()
        Me.txt_14 = New System.Windows.Forms.TextBox()
        Me.txt_13 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_12 = New System.Windows.Forms.TextBox()
        Me.txt_11 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt_10 = New System.Windows.Forms.TextBox()
        Me.txt_9 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txt_8 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_7 = New System.Windows.Forms.TextBox()
        Me.txt_6 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_5 = New System.Windows.Forms.TextBox()
        Me.txt_4 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_3 = New System.Windows.Forms.TextBox()
        Me.txt_2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_1 = New System.Windows.Forms.TextBox()
        Me.txt_00 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GB_4 = New System.Windows.Forms.GroupBox()
        Me.txt_mart = New System.Windows.Forms.TextBox()
        Me.txt_inicial = New System.Windows.Forms.TextBox()
        Me.lbl_mart = New System.Windows.Forms.Label()
        Me.lbl_inicial = New System.Windows.Forms.Label()
        Me.GB_3 = New System.Windows.Forms.GroupBox()
        Me.txt_pol = New System.Windows.Forms.TextBox()
        Me.txt_mm = New System.Windows.Forms.TextBox()
        Me.lbl_pol = New System.Windows.Forms.Label()
        Me.lbl_mm = New System.Windows.Forms.Label()
        Me.GB_2 = New System.Windows.Forms.GroupBox()
        Me.txt_fmZr = New System.Windows.Forms.TextBox()
        Me.lbl_fZr = New System.Windows.Forms.Label()
        Me.txt_fmV = New System.Windows.Forms.TextBox()
        Me.txt_fmCu = New System.Windows.Forms.TextBox()
        Me.lbl_fV = New System.Windows.Forms.Label()
        Me.lbl_fCu = New System.Windows.Forms.Label()
        Me.txt_fmMo = New System.Windows.Forms.TextBox()
        Me.txt_fmCr = New System.Windows.Forms.TextBox()
        Me.lbl_fMo = New System.Windows.Forms.Label()
        Me.lbl_fCr = New System.Windows.Forms.Label()
        Me.txt_fmNi = New System.Windows.Forms.TextBox()
        Me.txt_fmMg = New System.Windows.Forms.TextBox()
        Me.lbl_fNi = New System.Windows.Forms.Label()
        Me.lbl_fMg = New System.Windows.Forms.Label()
        Me.txt_fmSi = New System.Windows.Forms.TextBox()
        Me.txt_fmC = New System.Windows.Forms.TextBox()
        Me.lbl_fSi = New System.Windows.Forms.Label()
        Me.lbl_fC = New System.Windows.Forms.Label()
        Me.GB_1 = New System.Windows.Forms.GroupBox()
        Me.txt_Zr = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_V = New System.Windows.Forms.TextBox()
        Me.txt_Cu = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_Mo = New System.Windows.Forms.TextBox()
        Me.txt_Cr = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_Ni = New System.Windows.Forms.TextBox()
        Me.txt_Mg = New System.Windows.Forms.TextBox()
        Me.lbl_Ni = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_Si = New System.Windows.Forms.TextBox()
        Me.txt_C = New System.Windows.Forms.TextBox()
        Me.lbl_Si = New System.Windows.Forms.Label()
        Me.lbl_C = New System.Windows.Forms.Label()
        Me.Btt_voltar = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Btt_comp = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Txt_ZrMax = New System.Windows.Forms.TextBox()
        Me.Txt_VMax = New System.Windows.Forms.TextBox()
        Me.Txt_CuMax = New System.Windows.Forms.TextBox()
        Me.Txt_MoMax = New System.Windows.Forms.TextBox()
        Me.Txt_CrMax = New System.Windows.Forms.TextBox()
        Me.Txt_NiMax = New System.Windows.Forms.TextBox()
        Me.Txt_MgMax = New System.Windows.Forms.TextBox()
        Me.Txt_SiMax = New System.Windows.Forms.TextBox()
        Me.Txt_CMax = New System.Windows.Forms.TextBox()
        Me.Txt_ZrMin = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Txt_VMin = New System.Windows.Forms.TextBox()
        Me.Txt_CuMin = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Txt_MoMin = New System.Windows.Forms.TextBox()
        Me.Txt_CrMin = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Txt_NiMin = New System.Windows.Forms.TextBox()
        Me.Txt_MgMin = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Txt_SiMin = New System.Windows.Forms.TextBox()
        Me.Txt_Cmin = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GB_6.SuspendLayout()
        Me.GB_5.SuspendLayout()
        Me.GB_4.SuspendLayout()
        Me.GB_3.SuspendLayout()
        Me.GB_2.SuspendLayout()
        Me.GB_1.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_6
        '
        Me.GB_6.Controls.Add(Me.txt_T)
        Me.GB_6.Controls.Add(Me.Label17)
        Me.GB_6.Controls.Add(Me.txt_grao)
        Me.GB_6.Controls.Add(Me.Label25)
        Me.GB_6.Controls.Add(Me.txt_fab)
        Me.GB_6.Controls.Add(Me.txt_id)
        Me.GB_6.Controls.Add(Me.Label34)
        Me.GB_6.Controls.Add(Me.Label35)
        Me.GB_6.Controls.Add(Me.txt_n)
        Me.GB_6.Controls.Add(Me.txt_serie)
        Me.GB_6.Controls.Add(Me.Label36)
        Me.GB_6.Controls.Add(Me.Label37)
        Me.GB_6.Location = New System.Drawing.Point(1091, 68)
        Me.GB_6.Name = "GB_6"
        Me.GB_6.Size = New System.Drawing.Size(251, 204)
        Me.GB_6.TabIndex = 3
        Me.GB_6.TabStop = False
        Me.GB_6.Text = "Dados do Material de Estudo (Aço) e do Ensaio:"
        '
        'txt_T
        '
        Me.txt_T.Location = New System.Drawing.Point(154, 132)
        Me.txt_T.Name = "txt_T"
        Me.txt_T.Size = New System.Drawing.Size(91, 20)
        Me.txt_T.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 135)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(153, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Temperatura de Aquecimento: "
        '
        'txt_grao
        '
        Me.txt_grao.Location = New System.Drawing.Point(101, 158)
        Me.txt_grao.Name = "txt_grao"
        Me.txt_grao.Size = New System.Drawing.Size(144, 20)
        Me.txt_grao.TabIndex = 5
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 161)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(96, 13)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = "Tamanho de Grão:"
        '
        'txt_fab
        '
        Me.txt_fab.Location = New System.Drawing.Point(109, 106)
        Me.txt_fab.Name = "txt_fab"
        Me.txt_fab.Size = New System.Drawing.Size(136, 20)
        Me.txt_fab.TabIndex = 3
        '
        'txt_id
        '
        Me.txt_id.Location = New System.Drawing.Point(131, 54)
        Me.txt_id.Name = "txt_id"
        Me.txt_id.Size = New System.Drawing.Size(114, 20)
        Me.txt_id.TabIndex = 1
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 109)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(102, 13)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "Tipo de Fabricação:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 57)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(127, 13)
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "Identificação da Amostra:"
        '
        'txt_n
        '
        Me.txt_n.Location = New System.Drawing.Point(101, 28)
        Me.txt_n.Name = "txt_n"
        Me.txt_n.Size = New System.Drawing.Size(144, 20)
        Me.txt_n.TabIndex = 0
        '
        'txt_serie
        '
        Me.txt_serie.Location = New System.Drawing.Point(172, 80)
        Me.txt_serie.Name = "txt_serie"
        Me.txt_serie.Size = New System.Drawing.Size(73, 20)
        Me.txt_serie.TabIndex = 2
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 31)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(97, 13)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = "Número do Ensaio:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 83)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(172, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Série do Material (Aço) de Análise: "
        '
        'Btt_limpar
        '
        Me.Btt_limpar.Location = New System.Drawing.Point(104, 349)
        Me.Btt_limpar.Name = "Btt_limpar"
        Me.Btt_limpar.Size = New System.Drawing.Size(92, 23)
        Me.Btt_limpar.TabIndex = 2
        Me.Btt_limpar.Text = "Limpar"
        Me.Btt_limpar.UseVisualStyleBackColor = True
        '
        'Btt_calcular
        '
        Me.Btt_calcular.Location = New System.Drawing.Point(6, 349)
        Me.Btt_calcular.Name = "Btt_calcular"
        Me.Btt_calcular.Size = New System.Drawing.Size(92, 23)
        Me.Btt_calcular.TabIndex = 1
        Me.Btt_calcular.Text = "Cálcular"
        Me.Btt_calcular.UseVisualStyleBackColor = True
        '
        'Btt_relatorio
        '
        Me.Btt_relatorio.Location = New System.Drawing.Point(922, 349)
        Me.Btt_relatorio.Name = "Btt_relatorio"
        Me.Btt_relatorio.Size = New System.Drawing.Size(131, 23)
        Me.Btt_relatorio.TabIndex = 4
        Me.Btt_relatorio.Text = "Gerar Relatório"
        Me.Btt_relatorio.UseVisualStyleBackColor = True
        '
        'Btt_grafico
        '
        Me.Btt_grafico.Location = New System.Drawing.Point(785, 349)
        Me.Btt_grafico.Name = "Btt_grafico"
        Me.Btt_grafico.Size = New System.Drawing.Size(131, 23)
        Me.Btt_grafico.TabIndex = 3
        Me.Btt_grafico.Text = "Gerar Gráfico"
        Me.Btt_grafico.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe Print", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(361, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(555, 47)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "Método de Cálculo para Aços sem Boro"
        '
        'GB_5
        '
        Me.GB_5.Controls.Add(Me.txt_14)
        Me.GB_5.Controls.Add(Me.txt_13)
        Me.GB_5.Controls.Add(Me.Label19)
        Me.GB_5.Controls.Add(Me.Label20)
        Me.GB_5.Controls.Add(Me.txt_12)
        Me.GB_5.Controls.Add(Me.txt_11)
        Me.GB_5.Controls.Add(Me.Label21)
        Me.GB_5.Controls.Add(Me.Label22)
        Me.GB_5.Controls.Add(Me.txt_10)
        Me.GB_5.Controls.Add(Me.txt_9)
        Me.GB_5.Controls.Add(Me.Label23)
        Me.GB_5.Controls.Add(Me.Label24)
        Me.GB_5.Controls.Add(Me.txt_8)
        Me.GB_5.Controls.Add(Me.Label7)
        Me.GB_5.Controls.Add(Me.txt_7)
        Me.GB_5.Controls.Add(Me.txt_6)
        Me.GB_5.Controls.Add(Me.Label8)
        Me.GB_5.Controls.Add(Me.Label9)
        Me.GB_5.Controls.Add(Me.txt_5)
        Me.GB_5.Controls.Add(Me.txt_4)
        Me.GB_5.Controls.Add(Me.Label10)
        Me.GB_5.Controls.Add(Me.Label11)
        Me.GB_5.Controls.Add(Me.txt_3)
        Me.GB_5.Controls.Add(Me.txt_2)
        Me.GB_5.Controls.Add(Me.Label12)
        Me.GB_5.Controls.Add(Me.Label13)
        Me.GB_5.Controls.Add(Me.txt_1)
        Me.GB_5.Controls.Add(Me.txt_00)
        Me.GB_5.Controls.Add(Me.Label14)
        Me.GB_5.Controls.Add(Me.Label15)
        Me.GB_5.Location = New System.Drawing.Point(825, 68)
        Me.GB_5.Name = "GB_5"
        Me.GB_5.Size = New System.Drawing.Size(260, 264)
        Me.GB_5.TabIndex = 33
        Me.GB_5.TabStop = False
        Me.GB_5.Text = "Dureza por Ponto Jominy (PJ) em HRC:"
        '
        'txt_14
        '
        Me.txt_14.Enabled = False
        Me.txt_14.Location = New System.Drawing.Point(205, 158)
        Me.txt_14.Name = "txt_14"
        Me.txt_14.Size = New System.Drawing.Size(47, 20)
        Me.txt_14.TabIndex = 29
        '
        'txt_13
        '
        Me.txt_13.Enabled = False
        Me.txt_13.Location = New System.Drawing.Point(205, 132)
        Me.txt_13.Name = "txt_13"
        Me.txt_13.Size = New System.Drawing.Size(47, 20)
        Me.txt_13.TabIndex = 28
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(132, 161)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 13)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "PJ15 - 50 mm:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(132, 135)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 13)
        Me.Label20.TabIndex = 26
        Me.Label20.Text = "PJ14 - 45 mm:"
        '
        'txt_12
        '
        Me.txt_12.Enabled = False
        Me.txt_12.Location = New System.Drawing.Point(205, 106)
        Me.txt_12.Name = "txt_12"
        Me.txt_12.Size = New System.Drawing.Size(47, 20)
        Me.txt_12.TabIndex = 25
        '
        'txt_11
        '
        Me.txt_11.Enabled = False
        Me.txt_11.Location = New System.Drawing.Point(205, 80)
        Me.txt_11.Name = "txt_11"
        Me.txt_11.Size = New System.Drawing.Size(47, 20)
        Me.txt_11.TabIndex = 24
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(132, 109)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(74, 13)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "PJ13 - 40 mm:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(132, 83)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(74, 13)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "PJ12 - 35 mm:"
        '
        'txt_10
        '
        Me.txt_10.Enabled = False
        Me.txt_10.Location = New System.Drawing.Point(205, 54)
        Me.txt_10.Name = "txt_10"
        Me.txt_10.Size = New System.Drawing.Size(47, 20)
        Me.txt_10.TabIndex = 21
        '
        'txt_9
        '
        Me.txt_9.Enabled = False
        Me.txt_9.Location = New System.Drawing.Point(205, 29)
        Me.txt_9.Name = "txt_9"
        Me.txt_9.Size = New System.Drawing.Size(47, 20)
        Me.txt_9.TabIndex = 20
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(132, 57)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 13)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "PJ11 - 30 mm:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(132, 31)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(74, 13)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "PJ10 - 25 mm:"
        '
        'txt_8
        '
        Me.txt_8.Enabled = False
        Me.txt_8.Location = New System.Drawing.Point(79, 236)
        Me.txt_8.Name = "txt_8"
        Me.txt_8.Size = New System.Drawing.Size(47, 20)
        Me.txt_8.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 239)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "PJ9 - 20 mm:"
        '
        'txt_7
        '
        Me.txt_7.Enabled = False
        Me.txt_7.Location = New System.Drawing.Point(79, 210)
        Me.txt_7.Name = "txt_7"
        Me.txt_7.Size = New System.Drawing.Size(47, 20)
        Me.txt_7.TabIndex = 15
        '
        'txt_6
        '
        Me.txt_6.Enabled = False
        Me.txt_6.Location = New System.Drawing.Point(79, 184)
        Me.txt_6.Name = "txt_6"
        Me.txt_6.Size = New System.Drawing.Size(47, 20)
        Me.txt_6.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 213)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "PJ8 - 15 mm:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 187)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "PJ7 - 13 mm:"
        '
        'txt_5
        '
        Me.txt_5.Enabled = False
        Me.txt_5.Location = New System.Drawing.Point(79, 158)
        Me.txt_5.Name = "txt_5"
        Me.txt_5.Size = New System.Drawing.Size(47, 20)
        Me.txt_5.TabIndex = 11
        '
        'txt_4
        '
        Me.txt_4.Enabled = False
        Me.txt_4.Location = New System.Drawing.Point(79, 132)
        Me.txt_4.Name = "txt_4"
        Me.txt_4.Size = New System.Drawing.Size(47, 20)
        Me.txt_4.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 161)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "PJ6 - 11 mm:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 135)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "PJ5 - 09 mm:"
        '
        'txt_3
        '
        Me.txt_3.Enabled = False
        Me.txt_3.Location = New System.Drawing.Point(79, 106)
        Me.txt_3.Name = "txt_3"
        Me.txt_3.Size = New System.Drawing.Size(47, 20)
        Me.txt_3.TabIndex = 7
        '
        'txt_2
        '
        Me.txt_2.Enabled = False
        Me.txt_2.Location = New System.Drawing.Point(79, 80)
        Me.txt_2.Name = "txt_2"
        Me.txt_2.Size = New System.Drawing.Size(47, 20)
        Me.txt_2.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 109)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "PJ4 - 07 mm:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 83)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "PJ3 - 05 mm:"
        '
        'txt_1
        '
        Me.txt_1.Enabled = False
        Me.txt_1.Location = New System.Drawing.Point(79, 54)
        Me.txt_1.Name = "txt_1"
        Me.txt_1.Size = New System.Drawing.Size(47, 20)
        Me.txt_1.TabIndex = 3
        '
        'txt_00
        '
        Me.txt_00.Enabled = False
        Me.txt_00.Location = New System.Drawing.Point(79, 28)
        Me.txt_00.Name = "txt_00"
        Me.txt_00.Size = New System.Drawing.Size(47, 20)
        Me.txt_00.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 57)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "PJ2 - 03 mm:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 31)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "PJ1 - 00 mm:"
        '
        'GB_4
        '
        Me.GB_4.Controls.Add(Me.txt_mart)
        Me.GB_4.Controls.Add(Me.txt_inicial)
        Me.GB_4.Controls.Add(Me.lbl_mart)
        Me.GB_4.Controls.Add(Me.lbl_inicial)
        Me.GB_4.Location = New System.Drawing.Point(637, 157)
        Me.GB_4.Name = "GB_4"
        Me.GB_4.Size = New System.Drawing.Size(182, 83)
        Me.GB_4.TabIndex = 35
        Me.GB_4.TabStop = False
        Me.GB_4.Text = "Dureza do Corpo de Prova (HRC):"
        '
        'txt_mart
        '
        Me.txt_mart.Enabled = False
        Me.txt_mart.Location = New System.Drawing.Point(96, 54)
        Me.txt_mart.Name = "txt_mart"
        Me.txt_mart.Size = New System.Drawing.Size(80, 20)
        Me.txt_mart.TabIndex = 3
        '
        'txt_inicial
        '
        Me.txt_inicial.Enabled = False
        Me.txt_inicial.Location = New System.Drawing.Point(73, 29)
        Me.txt_inicial.Name = "txt_inicial"
        Me.txt_inicial.Size = New System.Drawing.Size(103, 20)
        Me.txt_inicial.TabIndex = 2
        '
        'lbl_mart
        '
        Me.lbl_mart.AutoSize = True
        Me.lbl_mart.Location = New System.Drawing.Point(6, 57)
        Me.lbl_mart.Name = "lbl_mart"
        Me.lbl_mart.Size = New System.Drawing.Size(84, 13)
        Me.lbl_mart.TabIndex = 1
        Me.lbl_mart.Text = "50% Martensíta:"
        '
        'lbl_inicial
        '
        Me.lbl_inicial.AutoSize = True
        Me.lbl_inicial.Location = New System.Drawing.Point(6, 31)
        Me.lbl_inicial.Name = "lbl_inicial"
        Me.lbl_inicial.Size = New System.Drawing.Size(37, 13)
        Me.lbl_inicial.TabIndex = 0
        Me.lbl_inicial.Text = "Inicial:"
        '
        'GB_3
        '
        Me.GB_3.Controls.Add(Me.txt_pol)
        Me.GB_3.Controls.Add(Me.txt_mm)
        Me.GB_3.Controls.Add(Me.lbl_pol)
        Me.GB_3.Controls.Add(Me.lbl_mm)
        Me.GB_3.Location = New System.Drawing.Point(637, 68)
        Me.GB_3.Name = "GB_3"
        Me.GB_3.Size = New System.Drawing.Size(182, 83)
        Me.GB_3.TabIndex = 34
        Me.GB_3.TabStop = False
        Me.GB_3.Text = "Diâmetro Ideal Químico:"
        '
        'txt_pol
        '
        Me.txt_pol.Enabled = False
        Me.txt_pol.Location = New System.Drawing.Point(73, 54)
        Me.txt_pol.Name = "txt_pol"
        Me.txt_pol.Size = New System.Drawing.Size(103, 20)
        Me.txt_pol.TabIndex = 3
        '
        'txt_mm
        '
        Me.txt_mm.Enabled = False
        Me.txt_mm.Location = New System.Drawing.Point(73, 29)
        Me.txt_mm.Name = "txt_mm"
        Me.txt_mm.Size = New System.Drawing.Size(103, 20)
        Me.txt_mm.TabIndex = 2
        '
        'lbl_pol
        '
        Me.lbl_pol.AutoSize = True
        Me.lbl_pol.Location = New System.Drawing.Point(6, 57)
        Me.lbl_pol.Name = "lbl_pol"
        Me.lbl_pol.Size = New System.Drawing.Size(60, 13)
        Me.lbl_pol.TabIndex = 1
        Me.lbl_pol.Text = "Polegadas:"
        '
        'lbl_mm
        '
        Me.lbl_mm.AutoSize = True
        Me.lbl_mm.Location = New System.Drawing.Point(6, 31)
        Me.lbl_mm.Name = "lbl_mm"
        Me.lbl_mm.Size = New System.Drawing.Size(56, 13)
        Me.lbl_mm.TabIndex = 0
        Me.lbl_mm.Text = "Milimetros:"
        '
        'GB_2
        '
        Me.GB_2.Controls.Add(Me.txt_fmZr)
        Me.GB_2.Controls.Add(Me.lbl_fZr)
        Me.GB_2.Controls.Add(Me.txt_fmV)
        Me.GB_2.Controls.Add(Me.txt_fmCu)
        Me.GB_2.Controls.Add(Me.lbl_fV)
        Me.GB_2.Controls.Add(Me.lbl_fCu)
        Me.GB_2.Controls.Add(Me.txt_fmMo)
        Me.GB_2.Controls.Add(Me.txt_fmCr)
        Me.GB_2.Controls.Add(Me.lbl_fMo)
        Me.GB_2.Controls.Add(Me.lbl_fCr)
        Me.GB_2.Controls.Add(Me.txt_fmNi)
        Me.GB_2.Controls.Add(Me.txt_fmMg)
        Me.GB_2.Controls.Add(Me.lbl_fNi)
        Me.GB_2.Controls.Add(Me.lbl_fMg)
        Me.GB_2.Controls.Add(Me.txt_fmSi)
        Me.GB_2.Controls.Add(Me.txt_fmC)
        Me.GB_2.Controls.Add(Me.lbl_fSi)
        Me.GB_2.Controls.Add(Me.lbl_fC)
        Me.GB_2.Location = New System.Drawing.Point(496, 68)
        Me.GB_2.Name = "GB_2"
        Me.GB_2.Size = New System.Drawing.Size(135, 264)
        Me.GB_2.TabIndex = 32
        Me.GB_2.TabStop = False
        Me.GB_2.Text = "Fator de Multiplicação:"
        '
        'txt_fmZr
        '
        Me.txt_fmZr.Enabled = False
        Me.txt_fmZr.Location = New System.Drawing.Point(73, 236)
        Me.txt_fmZr.Name = "txt_fmZr"
        Me.txt_fmZr.Size = New System.Drawing.Size(56, 20)
        Me.txt_fmZr.TabIndex = 17
        '
        'lbl_fZr
        '
        Me.lbl_fZr.AutoSize = True
        Me.lbl_fZr.Location = New System.Drawing.Point(6, 239)
        Me.lbl_fZr.Name = "lbl_fZr"
        Me.lbl_fZr.Size = New System.Drawing.Size(48, 13)
        Me.lbl_fZr.TabIndex = 16
        Me.lbl_fZr.Text = "Zircônio:"
        '
        'txt_fmV
        '
        Me.txt_fmV.Enabled = False
        Me.txt_fmV.Location = New System.Drawing.Point(73, 210)
        Me.txt_fmV.Name = "txt_fmV"
        Me.txt_fmV.Size = New System.Drawing.Size(56, 20)
        Me.txt_fmV.TabIndex = 15
        '
        'txt_fmCu
        '
        Me.txt_fmCu.Enabled = False
        Me.txt_fmCu.Location = New System.Drawing.Point(73, 184)
        Me.txt_fmCu.Name = "txt_fmCu"
        Me.txt_fmCu.Size = New System.Drawing.Size(56, 20)
        Me.txt_fmCu.TabIndex = 14
        '
        'lbl_fV
        '
        Me.lbl_fV.AutoSize = True
        Me.lbl_fV.Location = New System.Drawing.Point(6, 213)
        Me.lbl_fV.Name = "lbl_fV"
        Me.lbl_fV.Size = New System.Drawing.Size(49, 13)
        Me.lbl_fV.TabIndex = 13
        Me.lbl_fV.Text = "Vanádio:"
        '
        'lbl_fCu
        '
        Me.lbl_fCu.AutoSize = True
        Me.lbl_fCu.Location = New System.Drawing.Point(6, 187)
        Me.lbl_fCu.Name = "lbl_fCu"
        Me.lbl_fCu.Size = New System.Drawing.Size(38, 13)
        Me.lbl_fCu.TabIndex = 12
        Me.lbl_fCu.Text = "Cobre:"
        '
        'txt_fmMo
        '
        Me.txt_fmMo.Enabled = False
        Me.txt_fmMo.Location = New System.Drawing.Point(73, 158)
        Me.txt_fmMo.Name = "txt_fmMo"
        Me.txt_fmMo.Size = New System.Drawing.Size(56, 20)
        Me.txt_fmMo.TabIndex = 11
        '
        'txt_fmCr
        '
        Me.txt_fmCr.Enabled = False
        Me.txt_fmCr.Location = New System.Drawing.Point(73, 132)
        Me.txt_fmCr.Name = "txt_fmCr"
        Me.txt_fmCr.Size = New System.Drawing.Size(56, 20)
        Me.txt_fmCr.TabIndex = 10
        '
        'lbl_fMo
        '
        Me.lbl_fMo.AutoSize = True
        Me.lbl_fMo.Location = New System.Drawing.Point(6, 161)
        Me.lbl_fMo.Name = "lbl_fMo"
        Me.lbl_fMo.Size = New System.Drawing.Size(61, 13)
        Me.lbl_fMo.TabIndex = 9
        Me.lbl_fMo.Text = "Molibdênio:"
        '
        'lbl_fCr
        '
        Me.lbl_fCr.AutoSize = True
        Me.lbl_fCr.Location = New System.Drawing.Point(6, 135)
        Me.lbl_fCr.Name = "lbl_fCr"
        Me.lbl_fCr.Size = New System.Drawing.Size(40, 13)
        Me.lbl_fCr.TabIndex = 8
        Me.lbl_fCr.Text = "Cromo:"
        '
        'txt_fmNi
        '
        Me.txt_fmNi.Enabled = False
        Me.txt_fmNi.Location = New System.Drawing.Point(73, 106)
        Me.txt_fmNi.Name = "txt_fmNi"
        Me.txt_fmNi.Size = New System.Drawing.Size(56, 20)
        Me.txt_fmNi.TabIndex = 7
        '
        'txt_fmMg
        '
        Me.txt_fmMg.Enabled = False
        Me.txt_fmMg.Location = New System.Drawing.Point(73, 80)
        Me.txt_fmMg.Name = "txt_fmMg"
        Me.txt_fmMg.Size = New System.Drawing.Size(56, 20)
        Me.txt_fmMg.TabIndex = 6
        '
        'lbl_fNi
        '
        Me.lbl_fNi.AutoSize = True
        Me.lbl_fNi.Location = New System.Drawing.Point(6, 109)
        Me.lbl_fNi.Name = "lbl_fNi"
        Me.lbl_fNi.Size = New System.Drawing.Size(42, 13)
        Me.lbl_fNi.TabIndex = 5
        Me.lbl_fNi.Text = "Níquel:"
        '
        'lbl_fMg
        '
        Me.lbl_fMg.AutoSize = True
        Me.lbl_fMg.Location = New System.Drawing.Point(6, 83)
        Me.lbl_fMg.Name = "lbl_fMg"
        Me.lbl_fMg.Size = New System.Drawing.Size(60, 13)
        Me.lbl_fMg.TabIndex = 4
        Me.lbl_fMg.Text = "Manganês:"
        '
        'txt_fmSi
        '
        Me.txt_fmSi.Enabled = False
        Me.txt_fmSi.Location = New System.Drawing.Point(73, 54)
        Me.txt_fmSi.Name = "txt_fmSi"
        Me.txt_fmSi.Size = New System.Drawing.Size(56, 20)
        Me.txt_fmSi.TabIndex = 3
        '
        'txt_fmC
        '
        Me.txt_fmC.Enabled = False
        Me.txt_fmC.Location = New System.Drawing.Point(73, 29)
        Me.txt_fmC.Name = "txt_fmC"
        Me.txt_fmC.Size = New System.Drawing.Size(56, 20)
        Me.txt_fmC.TabIndex = 2
        '
        'lbl_fSi
        '
        Me.lbl_fSi.AutoSize = True
        Me.lbl_fSi.Location = New System.Drawing.Point(6, 57)
        Me.lbl_fSi.Name = "lbl_fSi"
        Me.lbl_fSi.Size = New System.Drawing.Size(39, 13)
        Me.lbl_fSi.TabIndex = 1
        Me.lbl_fSi.Text = "Silício:"
        '
        'lbl_fC
        '
        Me.lbl_fC.AutoSize = True
        Me.lbl_fC.Location = New System.Drawing.Point(6, 31)
        Me.lbl_fC.Name = "lbl_fC"
        Me.lbl_fC.Size = New System.Drawing.Size(50, 13)
        Me.lbl_fC.TabIndex = 0
        Me.lbl_fC.Text = "Carbono:"
        '
        'GB_1
        '
        Me.GB_1.BackColor = System.Drawing.SystemColors.Control
        Me.GB_1.Controls.Add(Me.txt_Zr)
        Me.GB_1.Controls.Add(Me.Label6)
        Me.GB_1.Controls.Add(Me.txt_V)
        Me.GB_1.Controls.Add(Me.txt_Cu)
        Me.GB_1.Controls.Add(Me.Label1)
        Me.GB_1.Controls.Add(Me.Label3)
        Me.GB_1.Controls.Add(Me.txt_Mo)
        Me.GB_1.Controls.Add(Me.txt_Cr)
        Me.GB_1.Controls.Add(Me.Label4)
        Me.GB_1.Controls.Add(Me.Label5)
        Me.GB_1.Controls.Add(Me.txt_Ni)
        Me.GB_1.Controls.Add(Me.txt_Mg)
        Me.GB_1.Controls.Add(Me.lbl_Ni)
        Me.GB_1.Controls.Add(Me.Label2)
        Me.GB_1.Controls.Add(Me.txt_Si)
        Me.GB_1.Controls.Add(Me.txt_C)
        Me.GB_1.Controls.Add(Me.lbl_Si)
        Me.GB_1.Controls.Add(Me.lbl_C)
        Me.GB_1.Location = New System.Drawing.Point(6, 68)
        Me.GB_1.Name = "GB_1"
        Me.GB_1.Size = New System.Drawing.Size(213, 264)
        Me.GB_1.TabIndex = 0
        Me.GB_1.TabStop = False
        Me.GB_1.Text = "Taxa de Composição Química (%) Real:"
        '
        'txt_Zr
        '
        Me.txt_Zr.Location = New System.Drawing.Point(84, 236)
        Me.txt_Zr.Name = "txt_Zr"
        Me.txt_Zr.Size = New System.Drawing.Size(100, 20)
        Me.txt_Zr.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 239)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "% Zircônio:"
        '
        'txt_V
        '
        Me.txt_V.Location = New System.Drawing.Point(84, 210)
        Me.txt_V.Name = "txt_V"
        Me.txt_V.Size = New System.Drawing.Size(100, 20)
        Me.txt_V.TabIndex = 7
        '
        'txt_Cu
        '
        Me.txt_Cu.Location = New System.Drawing.Point(84, 184)
        Me.txt_Cu.Name = "txt_Cu"
        Me.txt_Cu.Size = New System.Drawing.Size(100, 20)
        Me.txt_Cu.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 213)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "% Vanádio:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 187)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "% Cobre:"
        '
        'txt_Mo
        '
        Me.txt_Mo.Location = New System.Drawing.Point(84, 158)
        Me.txt_Mo.Name = "txt_Mo"
        Me.txt_Mo.Size = New System.Drawing.Size(100, 20)
        Me.txt_Mo.TabIndex = 5
        '
        'txt_Cr
        '
        Me.txt_Cr.Location = New System.Drawing.Point(84, 132)
        Me.txt_Cr.Name = "txt_Cr"
        Me.txt_Cr.Size = New System.Drawing.Size(100, 20)
        Me.txt_Cr.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 161)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "% Molibdênio:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "% Cromo:"
        '
        'txt_Ni
        '
        Me.txt_Ni.Location = New System.Drawing.Point(84, 106)
        Me.txt_Ni.Name = "txt_Ni"
        Me.txt_Ni.Size = New System.Drawing.Size(100, 20)
        Me.txt_Ni.TabIndex = 3
        '
        'txt_Mg
        '
        Me.txt_Mg.Location = New System.Drawing.Point(84, 80)
        Me.txt_Mg.Name = "txt_Mg"
        Me.txt_Mg.Size = New System.Drawing.Size(100, 20)
        Me.txt_Mg.TabIndex = 2
        '
        'lbl_Ni
        '
        Me.lbl_Ni.AutoSize = True
        Me.lbl_Ni.Location = New System.Drawing.Point(6, 109)
        Me.lbl_Ni.Name = "lbl_Ni"
        Me.lbl_Ni.Size = New System.Drawing.Size(53, 13)
        Me.lbl_Ni.TabIndex = 5
        Me.lbl_Ni.Text = "% Níquel:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "% Manganês:"
        '
        'txt_Si
        '
        Me.txt_Si.Location = New System.Drawing.Point(84, 54)
        Me.txt_Si.Name = "txt_Si"
        Me.txt_Si.Size = New System.Drawing.Size(100, 20)
        Me.txt_Si.TabIndex = 1
        '
        'txt_C
        '
        Me.txt_C.Location = New System.Drawing.Point(84, 29)
        Me.txt_C.Name = "txt_C"
        Me.txt_C.Size = New System.Drawing.Size(100, 20)
        Me.txt_C.TabIndex = 0
        '
        'lbl_Si
        '
        Me.lbl_Si.AutoSize = True
        Me.lbl_Si.Location = New System.Drawing.Point(6, 57)
        Me.lbl_Si.Name = "lbl_Si"
        Me.lbl_Si.Size = New System.Drawing.Size(50, 13)
        Me.lbl_Si.TabIndex = 1
        Me.lbl_Si.Text = "% Silício:"
        '
        'lbl_C
        '
        Me.lbl_C.AutoSize = True
        Me.lbl_C.Location = New System.Drawing.Point(6, 31)
        Me.lbl_C.Name = "lbl_C"
        Me.lbl_C.Size = New System.Drawing.Size(61, 13)
        Me.lbl_C.TabIndex = 0
        Me.lbl_C.Text = "% Carbono:"
        '
        'Btt_voltar
        '
        Me.Btt_voltar.Location = New System.Drawing.Point(1216, 349)
        Me.Btt_voltar.Name = "Btt_voltar"
        Me.Btt_voltar.Size = New System.Drawing.Size(126, 23)
        Me.Btt_voltar.TabIndex = 6
        Me.Btt_voltar.Text = "Voltar"
        Me.Btt_voltar.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea5.AxisX.Crossing = -1.7976931348623157E+308R
        ChartArea5.AxisX.IntervalOffset = 1.0R
        ChartArea5.AxisX.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisX.IsLabelAutoFit = False
        ChartArea5.AxisX.LabelStyle.Interval = 1.0R
        ChartArea5.AxisX.LabelStyle.IntervalOffset = 1.0R
        ChartArea5.AxisX.LabelStyle.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisX.LabelStyle.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisX.MajorGrid.Interval = 1.0R
        ChartArea5.AxisX.MajorGrid.IntervalOffset = 1.0R
        ChartArea5.AxisX.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisX.MajorTickMark.Interval = 1.0R
        ChartArea5.AxisX.MajorTickMark.IntervalOffset = 1.0R
        ChartArea5.AxisX.MajorTickMark.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisX.MajorTickMark.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisX.Maximum = 16.0R
        ChartArea5.AxisX.Minimum = 0.0R
        ChartArea5.AxisX.MinorGrid.Interval = 0.5R
        ChartArea5.AxisX.Title = "Pontos Jominy de Verificação (PJ)"
        ChartArea5.AxisY.Interval = 10.0R
        ChartArea5.AxisY.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisY.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisY.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisY.Minimum = 0.0R
        ChartArea5.AxisY.MinorGrid.Enabled = True
        ChartArea5.AxisY.MinorGrid.Interval = 5.0R
        ChartArea5.AxisY.MinorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisY.MinorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisY.MinorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea5.AxisY.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea5.AxisY.Title = "Indice de Dureza Rockwell (HRC)"
        ChartArea5.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea5)
        Legend5.Name = "Legend1"
        Legend5.Title = "Legenda:"
        Legend5.TitleFont = New System.Drawing.Font("Segoe Print", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chart1.Legends.Add(Legend5)
        Me.Chart1.Location = New System.Drawing.Point(6, 378)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Berry
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series7.Color = System.Drawing.Color.Lime
        Series7.Legend = "Legend1"
        Series7.Name = "Curva de Temperabilidade Jominy Mínima"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series8.Color = System.Drawing.Color.Blue
        Series8.IsValueShownAsLabel = True
        Series8.Legend = "Legend1"
        Series8.Name = "Curva de Temperabilidade Jominy Real"
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series9.Color = System.Drawing.Color.Red
        Series9.Legend = "Legend1"
        Series9.Name = "Curva de Temperabilidade Jominy Máxima"
        Me.Chart1.Series.Add(Series7)
        Me.Chart1.Series.Add(Series8)
        Me.Chart1.Series.Add(Series9)
        Me.Chart1.Size = New System.Drawing.Size(1336, 306)
        Me.Chart1.TabIndex = 43
        Me.Chart1.Text = "Chart1"
        Title5.Alignment = System.Drawing.ContentAlignment.TopCenter
        Title5.BackColor = System.Drawing.Color.Transparent
        Title5.Font = New System.Drawing.Font("Segoe Print", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title5.Name = "Title1"
        Title5.Text = "Curva de Temperabilidade Jominy Calculada"
        Me.Chart1.Titles.Add(Title5)
        '
        'Btt_comp
        '
        Me.Btt_comp.Location = New System.Drawing.Point(1059, 349)
        Me.Btt_comp.Name = "Btt_comp"
        Me.Btt_comp.Size = New System.Drawing.Size(151, 23)
        Me.Btt_comp.TabIndex = 5
        Me.Btt_comp.Text = "Comparação Experimental"
        Me.Btt_comp.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.Txt_ZrMax)
        Me.GroupBox1.Controls.Add(Me.Txt_VMax)
        Me.GroupBox1.Controls.Add(Me.Txt_CuMax)
        Me.GroupBox1.Controls.Add(Me.Txt_MoMax)
        Me.GroupBox1.Controls.Add(Me.Txt_CrMax)
        Me.GroupBox1.Controls.Add(Me.Txt_NiMax)
        Me.GroupBox1.Controls.Add(Me.Txt_MgMax)
        Me.GroupBox1.Controls.Add(Me.Txt_SiMax)
        Me.GroupBox1.Controls.Add(Me.Txt_CMax)
        Me.GroupBox1.Controls.Add(Me.Txt_ZrMin)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Txt_VMin)
        Me.GroupBox1.Controls.Add(Me.Txt_CuMin)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Txt_MoMin)
        Me.GroupBox1.Controls.Add(Me.Txt_CrMin)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Txt_NiMin)
        Me.GroupBox1.Controls.Add(Me.Txt_MgMin)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Txt_SiMin)
        Me.GroupBox1.Controls.Add(Me.Txt_Cmin)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Location = New System.Drawing.Point(225, 68)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(265, 264)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Taxa de Composição Química Mínima/Máxima (%):"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(164, 240)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(12, 13)
        Me.Label38.TabIndex = 35
        Me.Label38.Text = "/"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(164, 214)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(12, 13)
        Me.Label39.TabIndex = 34
        Me.Label39.Text = "/"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(164, 188)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(12, 13)
        Me.Label40.TabIndex = 33
        Me.Label40.Text = "/"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(164, 162)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(12, 13)
        Me.Label41.TabIndex = 32
        Me.Label41.Text = "/"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(164, 136)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(12, 13)
        Me.Label42.TabIndex = 31
        Me.Label42.Text = "/"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(164, 110)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(12, 13)
        Me.Label43.TabIndex = 30
        Me.Label43.Text = "/"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(164, 84)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(12, 13)
        Me.Label44.TabIndex = 29
        Me.Label44.Text = "/"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(164, 58)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(12, 13)
        Me.Label45.TabIndex = 28
        Me.Label45.Text = "/"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(164, 32)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(12, 13)
        Me.Label46.TabIndex = 27
        Me.Label46.Text = "/"
        '
        'Txt_ZrMax
        '
        Me.Txt_ZrMax.Location = New System.Drawing.Point(182, 235)
        Me.Txt_ZrMax.Name = "Txt_ZrMax"
        Me.Txt_ZrMax.Size = New System.Drawing.Size(74, 20)
        Me.Txt_ZrMax.TabIndex = 17
        '
        'Txt_VMax
        '
        Me.Txt_VMax.Location = New System.Drawing.Point(182, 209)
        Me.Txt_VMax.Name = "Txt_VMax"
        Me.Txt_VMax.Size = New System.Drawing.Size(74, 20)
        Me.Txt_VMax.TabIndex = 15
        '
        'Txt_CuMax
        '
        Me.Txt_CuMax.Location = New System.Drawing.Point(182, 183)
        Me.Txt_CuMax.Name = "Txt_CuMax"
        Me.Txt_CuMax.Size = New System.Drawing.Size(74, 20)
        Me.Txt_CuMax.TabIndex = 13
        '
        'Txt_MoMax
        '
        Me.Txt_MoMax.Location = New System.Drawing.Point(182, 157)
        Me.Txt_MoMax.Name = "Txt_MoMax"
        Me.Txt_MoMax.Size = New System.Drawing.Size(74, 20)
        Me.Txt_MoMax.TabIndex = 11
        '
        'Txt_CrMax
        '
        Me.Txt_CrMax.Location = New System.Drawing.Point(182, 131)
        Me.Txt_CrMax.Name = "Txt_CrMax"
        Me.Txt_CrMax.Size = New System.Drawing.Size(74, 20)
        Me.Txt_CrMax.TabIndex = 9
        '
        'Txt_NiMax
        '
        Me.Txt_NiMax.Location = New System.Drawing.Point(182, 105)
        Me.Txt_NiMax.Name = "Txt_NiMax"
        Me.Txt_NiMax.Size = New System.Drawing.Size(74, 20)
        Me.Txt_NiMax.TabIndex = 7
        '
        'Txt_MgMax
        '
        Me.Txt_MgMax.Location = New System.Drawing.Point(182, 79)
        Me.Txt_MgMax.Name = "Txt_MgMax"
        Me.Txt_MgMax.Size = New System.Drawing.Size(74, 20)
        Me.Txt_MgMax.TabIndex = 5
        '
        'Txt_SiMax
        '
        Me.Txt_SiMax.Location = New System.Drawing.Point(182, 53)
        Me.Txt_SiMax.Name = "Txt_SiMax"
        Me.Txt_SiMax.Size = New System.Drawing.Size(74, 20)
        Me.Txt_SiMax.TabIndex = 3
        '
        'Txt_CMax
        '
        Me.Txt_CMax.Location = New System.Drawing.Point(182, 28)
        Me.Txt_CMax.Name = "Txt_CMax"
        Me.Txt_CMax.Size = New System.Drawing.Size(74, 20)
        Me.Txt_CMax.TabIndex = 1
        '
        'Txt_ZrMin
        '
        Me.Txt_ZrMin.Location = New System.Drawing.Point(84, 236)
        Me.Txt_ZrMin.Name = "Txt_ZrMin"
        Me.Txt_ZrMin.Size = New System.Drawing.Size(74, 20)
        Me.Txt_ZrMin.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 239)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 13)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "% Zircônio:"
        '
        'Txt_VMin
        '
        Me.Txt_VMin.Location = New System.Drawing.Point(84, 210)
        Me.Txt_VMin.Name = "Txt_VMin"
        Me.Txt_VMin.Size = New System.Drawing.Size(74, 20)
        Me.Txt_VMin.TabIndex = 14
        '
        'Txt_CuMin
        '
        Me.Txt_CuMin.Location = New System.Drawing.Point(84, 184)
        Me.Txt_CuMin.Name = "Txt_CuMin"
        Me.Txt_CuMin.Size = New System.Drawing.Size(74, 20)
        Me.Txt_CuMin.TabIndex = 12
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 213)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 13)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "% Vanádio:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 187)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(49, 13)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "% Cobre:"
        '
        'Txt_MoMin
        '
        Me.Txt_MoMin.Location = New System.Drawing.Point(84, 158)
        Me.Txt_MoMin.Name = "Txt_MoMin"
        Me.Txt_MoMin.Size = New System.Drawing.Size(74, 20)
        Me.Txt_MoMin.TabIndex = 10
        '
        'Txt_CrMin
        '
        Me.Txt_CrMin.Location = New System.Drawing.Point(84, 132)
        Me.Txt_CrMin.Name = "Txt_CrMin"
        Me.Txt_CrMin.Size = New System.Drawing.Size(74, 20)
        Me.Txt_CrMin.TabIndex = 8
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 161)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 13)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "% Molibdênio:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 135)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(51, 13)
        Me.Label29.TabIndex = 8
        Me.Label29.Text = "% Cromo:"
        '
        'Txt_NiMin
        '
        Me.Txt_NiMin.Location = New System.Drawing.Point(84, 106)
        Me.Txt_NiMin.Name = "Txt_NiMin"
        Me.Txt_NiMin.Size = New System.Drawing.Size(74, 20)
        Me.Txt_NiMin.TabIndex = 6
        '
        'Txt_MgMin
        '
        Me.Txt_MgMin.Location = New System.Drawing.Point(84, 80)
        Me.Txt_MgMin.Name = "Txt_MgMin"
        Me.Txt_MgMin.Size = New System.Drawing.Size(74, 20)
        Me.Txt_MgMin.TabIndex = 4
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 109)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 13)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "% Níquel:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 83)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(71, 13)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "% Manganês:"
        '
        'Txt_SiMin
        '
        Me.Txt_SiMin.Location = New System.Drawing.Point(84, 54)
        Me.Txt_SiMin.Name = "Txt_SiMin"
        Me.Txt_SiMin.Size = New System.Drawing.Size(74, 20)
        Me.Txt_SiMin.TabIndex = 2
        '
        'Txt_Cmin
        '
        Me.Txt_Cmin.Location = New System.Drawing.Point(84, 29)
        Me.Txt_Cmin.Name = "Txt_Cmin"
        Me.Txt_Cmin.Size = New System.Drawing.Size(74, 20)
        Me.Txt_Cmin.TabIndex = 0
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 57)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 13)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "% Silício:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 31)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 13)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "% Carbono:"
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1350, 694)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Btt_comp)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.Btt_voltar)
        Me.Controls.Add(Me.GB_6)
        Me.Controls.Add(Me.Btt_limpar)
        Me.Controls.Add(Me.Btt_calcular)
        Me.Controls.Add(Me.Btt_relatorio)
        Me.Controls.Add(Me.Btt_grafico)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.GB_5)
        Me.Controls.Add(Me.GB_4)
        Me.Controls.Add(Me.GB_3)
        Me.Controls.Add(Me.GB_2)
        Me.Controls.Add(Me.GB_1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cálculo para Aços sem teor de Bóro"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GB_6.ResumeLayout(False)
        Me.GB_6.PerformLayout()
        Me.GB_5.ResumeLayout(False)
        Me.GB_5.PerformLayout()
        Me.GB_4.ResumeLayout(False)
        Me.GB_4.PerformLayout()
        Me.GB_3.ResumeLayout(False)
        Me.GB_3.PerformLayout()
        Me.GB_2.ResumeLayout(False)
        Me.GB_2.PerformLayout()
        Me.GB_1.ResumeLayout(False)
        Me.GB_1.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GB_6 As GroupBox
    Friend WithEvents txt_T As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents txt_grao As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents txt_fab As TextBox
    Friend WithEvents txt_id As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents txt_n As TextBox
    Friend WithEvents txt_serie As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Btt_limpar As Button
    Friend WithEvents Btt_calcular As Button
    Friend WithEvents Btt_relatorio As Button
    Friend WithEvents Btt_grafico As Button
    Friend WithEvents Label16 As Label
    Friend WithEvents GB_5 As GroupBox
    Friend WithEvents txt_14 As TextBox
    Friend WithEvents txt_13 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents txt_12 As TextBox
    Friend WithEvents txt_11 As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents txt_10 As TextBox
    Friend WithEvents txt_9 As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents txt_8 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txt_7 As TextBox
    Friend WithEvents txt_6 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txt_5 As TextBox
    Friend WithEvents txt_4 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txt_3 As TextBox
    Friend WithEvents txt_2 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents txt_1 As TextBox
    Friend WithEvents txt_00 As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents GB_4 As GroupBox
    Friend WithEvents txt_mart As TextBox
    Friend WithEvents txt_inicial As TextBox
    Friend WithEvents lbl_mart As Label
    Friend WithEvents lbl_inicial As Label
    Friend WithEvents GB_3 As GroupBox
    Friend WithEvents txt_pol As TextBox
    Friend WithEvents txt_mm As TextBox
    Friend WithEvents lbl_pol As Label
    Friend WithEvents lbl_mm As Label
    Friend WithEvents GB_2 As GroupBox
    Friend WithEvents txt_fmZr As TextBox
    Friend WithEvents lbl_fZr As Label
    Friend WithEvents txt_fmV As TextBox
    Friend WithEvents txt_fmCu As TextBox
    Friend WithEvents lbl_fV As Label
    Friend WithEvents lbl_fCu As Label
    Friend WithEvents txt_fmMo As TextBox
    Friend WithEvents txt_fmCr As TextBox
    Friend WithEvents lbl_fMo As Label
    Friend WithEvents lbl_fCr As Label
    Friend WithEvents txt_fmNi As TextBox
    Friend WithEvents txt_fmMg As TextBox
    Friend WithEvents lbl_fNi As Label
    Friend WithEvents lbl_fMg As Label
    Friend WithEvents txt_fmSi As TextBox
    Friend WithEvents txt_fmC As TextBox
    Friend WithEvents lbl_fSi As Label

    Friend WithEvents lbl_fC As Label
    Friend WithEvents GB_1 As GroupBox
    Friend WithEvents txt_Zr As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txt_V As TextBox
    Friend WithEvents txt_Cu As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_Mo As TextBox
    Friend WithEvents txt_Cr As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txt_Ni As TextBox
    Friend WithEvents txt_Mg As TextBox
    Friend WithEvents lbl_Ni As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_Si As TextBox
    Friend WithEvents txt_C As TextBox
    Friend WithEvents lbl_Si As Label
    Friend WithEvents lbl_C As Label
    Friend WithEvents Btt_voltar As Button
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents Btt_comp As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Txt_ZrMax As TextBox
    Friend WithEvents Txt_VMax As TextBox
    Friend WithEvents Txt_CuMax As TextBox
    Friend WithEvents Txt_MoMax As TextBox
    Friend WithEvents Txt_CrMax As TextBox
    Friend WithEvents Txt_NiMax As TextBox
    Friend WithEvents Txt_MgMax As TextBox
    Friend WithEvents Txt_SiMax As TextBox
    Friend WithEvents Txt_CMax As TextBox
    Friend WithEvents Txt_ZrMin As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Txt_VMin As TextBox
    Friend WithEvents Txt_CuMin As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Txt_MoMin As TextBox
    Friend WithEvents Txt_CrMin As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Txt_NiMin As TextBox
    Friend WithEvents Txt_MgMin As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Txt_SiMin As TextBox

End Class
