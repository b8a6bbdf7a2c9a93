Partial Class Form7
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ChartArea10 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend10 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form7))
        Me.GB_4 = New System.Windows.Forms.GroupBox()
        Me.txt_mart = New System.Windows.Forms.TextBox()
        Me.txt_inicial = New System.Windows.Forms.TextBox()
        Me.lbl_mart = New System.Windows.Forms.Label()
        Me.lbl_inicial = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_esp14 = New System.Windows.Forms.TextBox()
        Me.txt_esp13 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_esp12 = New System.Windows.Forms.TextBox()
        Me.txt_esp11 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_esp10 = New System.Windows.Forms.TextBox()
        Me.txt_esp9 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_esp8 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_esp7 = New System.Windows.Forms.TextBox()
        Me.txt_esp6 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txt_esp5 = New System.Windows.Forms.TextBox()
        Me.txt_esp4 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt_esp3 = New System.Windows.Forms.TextBox()
        Me.txt_esp2 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txt_esp1 = New System.Windows.Forms.TextBox()
        Me.txt_esp00 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GB_1 = New System.Windows.Forms.GroupBox()
        Me.txt_Bo = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txt_Zr = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txt_V = New System.Windows.Forms.TextBox()
        Me.txt_Cu = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txt_Mo = New System.Windows.Forms.TextBox()
        Me.txt_Cr = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txt_Ni = New System.Windows.Forms.TextBox()
        Me.txt_Mg = New System.Windows.Forms.TextBox()
        Me.lbl_Ni = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txt_Si = New System.Windows.Forms.TextBox()
        Me.txt_C = New System.Windows.Forms.TextBox()
        Me.lbl_Si = New System.Windows.Forms.Label()
        Me.lbl_C = New System.Windows.Forms.Label()
        Me.GB_3 = New System.Windows.Forms.GroupBox()
        Me.txt_pol = New System.Windows.Forms.TextBox()
        Me.txt_mm = New System.Windows.Forms.TextBox()
        Me.lbl_pol = New System.Windows.Forms.Label()
        Me.lbl_mm = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_FBreal = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Txt_dimart = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GB_4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GB_1.SuspendLayout()
        Me.GB_3.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_6.SuspendLayout()
        Me.GB_5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_4
        '
        Me.GB_4.Controls.Add(Me.txt_mart)
        Me.GB_4.Controls.Add(Me.txt_inicial)
        Me.GB_4.Controls.Add(Me.lbl_mart)
        Me.GB_4.Controls.Add(Me.lbl_inicial)
        Me.GB_4.Location = New System.Drawing.Point(484, 302)
        Me.GB_4.Name = "GB_4"
        Me.GB_4.Size = New System.Drawing.Size(148, 68)
        Me.GB_4.TabIndex = 58
        Me.GB_4.TabStop = False
        Me.GB_4.Text = "Dureza (HRC):"
        '
        'txt_mart
        '
        Me.txt_mart.Enabled = False
        Me.txt_mart.Location = New System.Drawing.Point(87, 42)
        Me.txt_mart.Name = "txt_mart"
        Me.txt_mart.Size = New System.Drawing.Size(55, 20)
        Me.txt_mart.TabIndex = 3
        '
        'txt_inicial
        '
        Me.txt_inicial.Enabled = False
        Me.txt_inicial.Location = New System.Drawing.Point(49, 17)
        Me.txt_inicial.Name = "txt_inicial"
        Me.txt_inicial.Size = New System.Drawing.Size(93, 20)
        Me.txt_inicial.TabIndex = 2
        '
        'lbl_mart
        '
        Me.lbl_mart.AutoSize = True
        Me.lbl_mart.Location = New System.Drawing.Point(6, 45)
        Me.lbl_mart.Name = "lbl_mart"
        Me.lbl_mart.Size = New System.Drawing.Size(84, 13)
        Me.lbl_mart.TabIndex = 1
        Me.lbl_mart.Text = "50% Martensíta:"
        '
        'lbl_inicial
        '
        Me.lbl_inicial.AutoSize = True
        Me.lbl_inicial.Location = New System.Drawing.Point(6, 19)
        Me.lbl_inicial.Name = "lbl_inicial"
        Me.lbl_inicial.Size = New System.Drawing.Size(37, 13)
        Me.lbl_inicial.TabIndex = 0
        Me.lbl_inicial.Text = "Inicial:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_esp14)
        Me.GroupBox1.Controls.Add(Me.txt_esp13)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_esp12)
        Me.GroupBox1.Controls.Add(Me.txt_esp11)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt_esp10)
        Me.GroupBox1.Controls.Add(Me.txt_esp9)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txt_esp8)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txt_esp7)
        Me.GroupBox1.Controls.Add(Me.txt_esp6)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.txt_esp5)
        Me.GroupBox1.Controls.Add(Me.txt_esp4)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txt_esp3)
        Me.GroupBox1.Controls.Add(Me.txt_esp2)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.txt_esp1)
        Me.GroupBox1.Controls.Add(Me.txt_esp00)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Location = New System.Drawing.Point(896, 83)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(278, 264)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dureza por Ponto Jominy (PJ) Experimentais, em HRC:"
        '
        'txt_esp14
        '
        Me.txt_esp14.Location = New System.Drawing.Point(223, 156)
        Me.txt_esp14.Name = "txt_esp14"
        Me.txt_esp14.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp14.TabIndex = 14
        '
        'txt_esp13
        '
        Me.txt_esp13.Location = New System.Drawing.Point(223, 130)
        Me.txt_esp13.Name = "txt_esp13"
        Me.txt_esp13.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp13.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(143, 159)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "PJ15 - 50 mm:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(143, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "PJ14 - 45 mm:"
        '
        'txt_esp12
        '
        Me.txt_esp12.Location = New System.Drawing.Point(223, 104)
        Me.txt_esp12.Name = "txt_esp12"
        Me.txt_esp12.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp12.TabIndex = 12
        '
        'txt_esp11
        '
        Me.txt_esp11.Location = New System.Drawing.Point(223, 78)
        Me.txt_esp11.Name = "txt_esp11"
        Me.txt_esp11.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp11.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(143, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "PJ13 - 40 mm:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(143, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "PJ12 - 35 mm:"
        '
        'txt_esp10
        '
        Me.txt_esp10.Location = New System.Drawing.Point(223, 52)
        Me.txt_esp10.Name = "txt_esp10"
        Me.txt_esp10.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp10.TabIndex = 10
        '
        'txt_esp9
        '
        Me.txt_esp9.Location = New System.Drawing.Point(223, 27)
        Me.txt_esp9.Name = "txt_esp9"
        Me.txt_esp9.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp9.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(143, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "PJ11 - 30 mm:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(143, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "PJ10 - 25 mm:"
        '
        'txt_esp8
        '
        Me.txt_esp8.Location = New System.Drawing.Point(79, 236)
        Me.txt_esp8.Name = "txt_esp8"
        Me.txt_esp8.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp8.TabIndex = 8
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 239)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 13)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "PJ9 - 20 mm:"
        '
        'txt_esp7
        '
        Me.txt_esp7.Location = New System.Drawing.Point(79, 210)
        Me.txt_esp7.Name = "txt_esp7"
        Me.txt_esp7.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp7.TabIndex = 7
        '
        'txt_esp6
        '
        Me.txt_esp6.Location = New System.Drawing.Point(79, 184)
        Me.txt_esp6.Name = "txt_esp6"
        Me.txt_esp6.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp6.TabIndex = 6
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 213)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(68, 13)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "PJ8 - 15 mm:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 187)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(68, 13)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "PJ7 - 13 mm:"
        '
        'txt_esp5
        '
        Me.txt_esp5.Location = New System.Drawing.Point(79, 158)
        Me.txt_esp5.Name = "txt_esp5"
        Me.txt_esp5.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp5.TabIndex = 5
        '
        'txt_esp4
        '
        Me.txt_esp4.Location = New System.Drawing.Point(79, 132)
        Me.txt_esp4.Name = "txt_esp4"
        Me.txt_esp4.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp4.TabIndex = 4
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 161)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(68, 13)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "PJ6 - 11 mm:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 135)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(68, 13)
        Me.Label29.TabIndex = 8
        Me.Label29.Text = "PJ5 - 09 mm:"
        '
        'txt_esp3
        '
        Me.txt_esp3.Location = New System.Drawing.Point(79, 106)
        Me.txt_esp3.Name = "txt_esp3"
        Me.txt_esp3.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp3.TabIndex = 3
        '
        'txt_esp2
        '
        Me.txt_esp2.Location = New System.Drawing.Point(79, 80)
        Me.txt_esp2.Name = "txt_esp2"
        Me.txt_esp2.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp2.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 109)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(68, 13)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "PJ4 - 07 mm:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 83)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(68, 13)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "PJ3 - 05 mm:"
        '
        'txt_esp1
        '
        Me.txt_esp1.Location = New System.Drawing.Point(79, 54)
        Me.txt_esp1.Name = "txt_esp1"
        Me.txt_esp1.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp1.TabIndex = 1
        '
        'txt_esp00
        '
        Me.txt_esp00.Location = New System.Drawing.Point(80, 28)
        Me.txt_esp00.Name = "txt_esp00"
        Me.txt_esp00.Size = New System.Drawing.Size(49, 20)
        Me.txt_esp00.TabIndex = 0
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 57)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(68, 13)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "PJ2 - 03 mm:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 31)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(68, 13)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "PJ1 - 00 mm:"
        '
        'GB_1
        '
        Me.GB_1.Controls.Add(Me.txt_Bo)
        Me.GB_1.Controls.Add(Me.Label45)
        Me.GB_1.Controls.Add(Me.txt_Zr)
        Me.GB_1.Controls.Add(Me.Label38)
        Me.GB_1.Controls.Add(Me.txt_V)
        Me.GB_1.Controls.Add(Me.txt_Cu)
        Me.GB_1.Controls.Add(Me.Label39)
        Me.GB_1.Controls.Add(Me.Label40)
        Me.GB_1.Controls.Add(Me.txt_Mo)
        Me.GB_1.Controls.Add(Me.txt_Cr)
        Me.GB_1.Controls.Add(Me.Label41)
        Me.GB_1.Controls.Add(Me.Label42)
        Me.GB_1.Controls.Add(Me.txt_Ni)
        Me.GB_1.Controls.Add(Me.txt_Mg)
        Me.GB_1.Controls.Add(Me.lbl_Ni)
        Me.GB_1.Controls.Add(Me.Label43)
        Me.GB_1.Controls.Add(Me.txt_Si)
        Me.GB_1.Controls.Add(Me.txt_C)
        Me.GB_1.Controls.Add(Me.lbl_Si)
        Me.GB_1.Controls.Add(Me.lbl_C)
        Me.GB_1.Location = New System.Drawing.Point(12, 83)
        Me.GB_1.Name = "GB_1"
        Me.GB_1.Size = New System.Drawing.Size(185, 287)
        Me.GB_1.TabIndex = 0
        Me.GB_1.TabStop = False
        Me.GB_1.Text = "Taxa de Composição Química (%):"
        '
        'txt_Bo
        '
        Me.txt_Bo.Enabled = False
        Me.txt_Bo.Location = New System.Drawing.Point(84, 256)
        Me.txt_Bo.Name = "txt_Bo"
        Me.txt_Bo.Size = New System.Drawing.Size(95, 20)
        Me.txt_Bo.TabIndex = 19
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 259)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(43, 13)
        Me.Label45.TabIndex = 18
        Me.Label45.Text = "% Boro:"
        '
        'txt_Zr
        '
        Me.txt_Zr.Enabled = False
        Me.txt_Zr.Location = New System.Drawing.Point(84, 230)
        Me.txt_Zr.Name = "txt_Zr"
        Me.txt_Zr.Size = New System.Drawing.Size(95, 20)
        Me.txt_Zr.TabIndex = 17
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 233)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(59, 13)
        Me.Label38.TabIndex = 16
        Me.Label38.Text = "% Zircônio:"
        '
        'txt_V
        '
        Me.txt_V.Enabled = False
        Me.txt_V.Location = New System.Drawing.Point(84, 204)
        Me.txt_V.Name = "txt_V"
        Me.txt_V.Size = New System.Drawing.Size(95, 20)
        Me.txt_V.TabIndex = 7
        '
        'txt_Cu
        '
        Me.txt_Cu.Enabled = False
        Me.txt_Cu.Location = New System.Drawing.Point(84, 178)
        Me.txt_Cu.Name = "txt_Cu"
        Me.txt_Cu.Size = New System.Drawing.Size(95, 20)
        Me.txt_Cu.TabIndex = 6
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(6, 207)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(60, 13)
        Me.Label39.TabIndex = 13
        Me.Label39.Text = "% Vanádio:"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(6, 181)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(49, 13)
        Me.Label40.TabIndex = 12
        Me.Label40.Text = "% Cobre:"
        '
        'txt_Mo
        '
        Me.txt_Mo.Enabled = False
        Me.txt_Mo.Location = New System.Drawing.Point(84, 152)
        Me.txt_Mo.Name = "txt_Mo"
        Me.txt_Mo.Size = New System.Drawing.Size(95, 20)
        Me.txt_Mo.TabIndex = 5
        '
        'txt_Cr
        '
        Me.txt_Cr.Enabled = False
        Me.txt_Cr.Location = New System.Drawing.Point(84, 126)
        Me.txt_Cr.Name = "txt_Cr"
        Me.txt_Cr.Size = New System.Drawing.Size(95, 20)
        Me.txt_Cr.TabIndex = 4
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 155)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(72, 13)
        Me.Label41.TabIndex = 9
        Me.Label41.Text = "% Molibdênio:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 129)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(51, 13)
        Me.Label42.TabIndex = 8
        Me.Label42.Text = "% Cromo:"
        '
        'txt_Ni
        '
        Me.txt_Ni.Enabled = False
        Me.txt_Ni.Location = New System.Drawing.Point(84, 100)
        Me.txt_Ni.Name = "txt_Ni"
        Me.txt_Ni.Size = New System.Drawing.Size(95, 20)
        Me.txt_Ni.TabIndex = 3
        '
        'txt_Mg
        '
        Me.txt_Mg.Enabled = False
        Me.txt_Mg.Location = New System.Drawing.Point(84, 74)
        Me.txt_Mg.Name = "txt_Mg"
        Me.txt_Mg.Size = New System.Drawing.Size(95, 20)
        Me.txt_Mg.TabIndex = 2
        '
        'lbl_Ni
        '
        Me.lbl_Ni.AutoSize = True
        Me.lbl_Ni.Location = New System.Drawing.Point(6, 103)
        Me.lbl_Ni.Name = "lbl_Ni"
        Me.lbl_Ni.Size = New System.Drawing.Size(53, 13)
        Me.lbl_Ni.TabIndex = 5
        Me.lbl_Ni.Text = "% Níquel:"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 77)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(71, 13)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "% Manganês:"
        '
        'txt_Si
        '
        Me.txt_Si.Enabled = False
        Me.txt_Si.Location = New System.Drawing.Point(84, 48)
        Me.txt_Si.Name = "txt_Si"
        Me.txt_Si.Size = New System.Drawing.Size(95, 20)
        Me.txt_Si.TabIndex = 1
        '
        'txt_C
        '
        Me.txt_C.Enabled = False
        Me.txt_C.Location = New System.Drawing.Point(84, 23)
        Me.txt_C.Name = "txt_C"
        Me.txt_C.Size = New System.Drawing.Size(95, 20)
        Me.txt_C.TabIndex = 0
        '
        'lbl_Si
        '
        Me.lbl_Si.AutoSize = True
        Me.lbl_Si.Location = New System.Drawing.Point(6, 51)
        Me.lbl_Si.Name = "lbl_Si"
        Me.lbl_Si.Size = New System.Drawing.Size(50, 13)
        Me.lbl_Si.TabIndex = 1
        Me.lbl_Si.Text = "% Silício:"
        '
        'lbl_C
        '
        Me.lbl_C.AutoSize = True
        Me.lbl_C.Location = New System.Drawing.Point(6, 25)
        Me.lbl_C.Name = "lbl_C"
        Me.lbl_C.Size = New System.Drawing.Size(61, 13)
        Me.lbl_C.TabIndex = 0
        Me.lbl_C.Text = "% Carbono:"
        '
        'GB_3
        '
        Me.GB_3.Controls.Add(Me.txt_pol)
        Me.GB_3.Controls.Add(Me.txt_mm)
        Me.GB_3.Controls.Add(Me.lbl_pol)
        Me.GB_3.Controls.Add(Me.lbl_mm)
        Me.GB_3.Location = New System.Drawing.Point(484, 190)
        Me.GB_3.Name = "GB_3"
        Me.GB_3.Size = New System.Drawing.Size(148, 68)
        Me.GB_3.TabIndex = 57
        Me.GB_3.TabStop = False
        Me.GB_3.Text = "Diâmetro Ideal Químico:"
        '
        'txt_pol
        '
        Me.txt_pol.Enabled = False
        Me.txt_pol.Location = New System.Drawing.Point(73, 43)
        Me.txt_pol.Name = "txt_pol"
        Me.txt_pol.Size = New System.Drawing.Size(69, 20)
        Me.txt_pol.TabIndex = 3
        '
        'txt_mm
        '
        Me.txt_mm.Enabled = False
        Me.txt_mm.Location = New System.Drawing.Point(73, 18)
        Me.txt_mm.Name = "txt_mm"
        Me.txt_mm.Size = New System.Drawing.Size(69, 20)
        Me.txt_mm.TabIndex = 2
        '
        'lbl_pol
        '
        Me.lbl_pol.AutoSize = True
        Me.lbl_pol.Location = New System.Drawing.Point(7, 46)
        Me.lbl_pol.Name = "lbl_pol"
        Me.lbl_pol.Size = New System.Drawing.Size(60, 13)
        Me.lbl_pol.TabIndex = 1
        Me.lbl_pol.Text = "Polegadas:"
        '
        'lbl_mm
        '
        Me.lbl_mm.AutoSize = True
        Me.lbl_mm.Location = New System.Drawing.Point(7, 20)
        Me.lbl_mm.Name = "lbl_mm"
        Me.lbl_mm.Size = New System.Drawing.Size(56, 13)
        Me.lbl_mm.TabIndex = 0
        Me.lbl_mm.Text = "Milimetros:"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(1208, 360)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(136, 23)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Voltar"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(810, 360)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 23)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Limpar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea10.AxisX.Crossing = -1.7976931348623157E+308R
        ChartArea10.AxisX.Interval = 1.0R
        ChartArea10.AxisX.IntervalOffset = 1.0R
        ChartArea10.AxisX.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea10.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea10.AxisX.Maximum = 16.0R
        ChartArea10.AxisX.Minimum = 0.0R
        ChartArea10.AxisX.Title = "Pontos Jominy de Verificação (PJ)"
        ChartArea10.AxisY.Crossing = -1.7976931348623157E+308R
        ChartArea10.AxisY.Interval = 10.0R
        ChartArea10.AxisY.IntervalOffset = 10.0R
        ChartArea10.AxisY.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea10.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea10.AxisY.MajorTickMark.Interval = 10.0R
        ChartArea10.AxisY.MajorTickMark.IntervalOffset = 10.0R
        ChartArea10.AxisY.MajorTickMark.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea10.AxisY.MajorTickMark.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea10.AxisY.Minimum = 0.0R
        ChartArea10.AxisY.MinorGrid.Enabled = True
        ChartArea10.AxisY.MinorGrid.Interval = 5.0R
        ChartArea10.AxisY.MinorGrid.IntervalOffset = 5.0R
        ChartArea10.AxisY.MinorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea10.AxisY.MinorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea10.AxisY.MinorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea10.AxisY.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea10.AxisY.ScaleView.MinSizeType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea10.AxisY.Title = "Indice de Dureza Rockwell (HRC)"
        ChartArea10.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea10)
        Legend10.Name = "Legend1"
        Legend10.TableStyle = System.Windows.Forms.DataVisualization.Charting.LegendTableStyle.Tall
        Legend10.Title = "Legenda:"
        Legend10.TitleFont = New System.Drawing.Font("Segoe Print", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chart1.Legends.Add(Legend10)
        Me.Chart1.Location = New System.Drawing.Point(33, 388)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Berry
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series10.Color = System.Drawing.Color.Blue
        Series10.Legend = "Legend1"
        Series10.Name = "Curva de Temperabilidade Jominy Teórica"
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series11.Color = System.Drawing.Color.Red
        Series11.Legend = "Legend1"
        Series11.Name = "Curva de Temperabilidade Jominy Prática"
        Me.Chart1.Series.Add(Series10)
        Me.Chart1.Series.Add(Series11)
        Me.Chart1.Size = New System.Drawing.Size(1336, 300)
        Me.Chart1.TabIndex = 55
        Me.Chart1.Text = "Chart1"
        Title2.Font = New System.Drawing.Font("Segoe Print", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title2.Name = "Title1"
        Title2.Text = "Comparação entre Curvas Jominy Calculada e Experimental de Aços ao Boro"
        Me.Chart1.Titles.Add(Title2)
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1066, 360)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(136, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Gerar Relatório"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(926, 360)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(134, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Gerar Gráfico"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.desenho_frente
        Me.PictureBox1.Location = New System.Drawing.Point(1180, 83)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(164, 264)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 54
        Me.PictureBox1.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe Print", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(110, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(1146, 47)
        Me.Label16.TabIndex = 53
        Me.Label16.Text = "Comparação entre as Curvas Jominy Calculada e Experimental para Aços ao Boro"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.GB_6.Location = New System.Drawing.Point(638, 83)
        Me.GB_6.Name = "GB_6"
        Me.GB_6.Size = New System.Drawing.Size(252, 193)
        Me.GB_6.TabIndex = 51
        Me.GB_6.TabStop = False
        Me.GB_6.Text = "Dados do Material de Estudo (Aço) e do Ensaio:"
        '
        'txt_T
        '
        Me.txt_T.Enabled = False
        Me.txt_T.Location = New System.Drawing.Point(154, 132)
        Me.txt_T.Name = "txt_T"
        Me.txt_T.Size = New System.Drawing.Size(92, 20)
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
        Me.txt_grao.Enabled = False
        Me.txt_grao.Location = New System.Drawing.Point(101, 158)
        Me.txt_grao.Name = "txt_grao"
        Me.txt_grao.Size = New System.Drawing.Size(145, 20)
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
        Me.txt_fab.Enabled = False
        Me.txt_fab.Location = New System.Drawing.Point(109, 106)
        Me.txt_fab.Name = "txt_fab"
        Me.txt_fab.Size = New System.Drawing.Size(137, 20)
        Me.txt_fab.TabIndex = 3
        '
        'txt_id
        '
        Me.txt_id.Enabled = False
        Me.txt_id.Location = New System.Drawing.Point(131, 54)
        Me.txt_id.Name = "txt_id"
        Me.txt_id.Size = New System.Drawing.Size(115, 20)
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
        Me.txt_n.Enabled = False
        Me.txt_n.Location = New System.Drawing.Point(101, 28)
        Me.txt_n.Name = "txt_n"
        Me.txt_n.Size = New System.Drawing.Size(145, 20)
        Me.txt_n.TabIndex = 0
        '
        'txt_serie
        '
        Me.txt_serie.Enabled = False
        Me.txt_serie.Location = New System.Drawing.Point(172, 80)
        Me.txt_serie.Name = "txt_serie"
        Me.txt_serie.Size = New System.Drawing.Size(74, 20)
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
        Me.GB_5.Location = New System.Drawing.Point(205, 83)
        Me.GB_5.Name = "GB_5"
        Me.GB_5.Size = New System.Drawing.Size(273, 287)
        Me.GB_5.TabIndex = 52
        Me.GB_5.TabStop = False
        Me.GB_5.Text = "Dureza por Ponto Jominy (PJ) Calculadas, em HRC:"
        '
        'txt_14
        '
        Me.txt_14.Enabled = False
        Me.txt_14.Location = New System.Drawing.Point(218, 132)
        Me.txt_14.Name = "txt_14"
        Me.txt_14.Size = New System.Drawing.Size(49, 20)
        Me.txt_14.TabIndex = 29
        '
        'txt_13
        '
        Me.txt_13.Enabled = False
        Me.txt_13.Location = New System.Drawing.Point(218, 106)
        Me.txt_13.Name = "txt_13"
        Me.txt_13.Size = New System.Drawing.Size(49, 20)
        Me.txt_13.TabIndex = 28
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(138, 135)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 13)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "PJ15 - 50 mm:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(138, 109)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 13)
        Me.Label20.TabIndex = 26
        Me.Label20.Text = "PJ14 - 45 mm:"
        '
        'txt_12
        '
        Me.txt_12.Enabled = False
        Me.txt_12.Location = New System.Drawing.Point(218, 80)
        Me.txt_12.Name = "txt_12"
        Me.txt_12.Size = New System.Drawing.Size(49, 20)
        Me.txt_12.TabIndex = 25
        '
        'txt_11
        '
        Me.txt_11.Enabled = False
        Me.txt_11.Location = New System.Drawing.Point(218, 54)
        Me.txt_11.Name = "txt_11"
        Me.txt_11.Size = New System.Drawing.Size(49, 20)
        Me.txt_11.TabIndex = 24
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(138, 83)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(74, 13)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "PJ13 - 40 mm:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(138, 57)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(74, 13)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "PJ12 - 35 mm:"
        '
        'txt_10
        '
        Me.txt_10.Enabled = False
        Me.txt_10.Location = New System.Drawing.Point(218, 28)
        Me.txt_10.Name = "txt_10"
        Me.txt_10.Size = New System.Drawing.Size(49, 20)
        Me.txt_10.TabIndex = 21
        '
        'txt_9
        '
        Me.txt_9.Enabled = False
        Me.txt_9.Location = New System.Drawing.Point(80, 262)
        Me.txt_9.Name = "txt_9"
        Me.txt_9.Size = New System.Drawing.Size(49, 20)
        Me.txt_9.TabIndex = 20
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(138, 31)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 13)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "PJ11 - 30 mm:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(0, 264)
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
        Me.txt_8.Size = New System.Drawing.Size(49, 20)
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
        Me.txt_7.Size = New System.Drawing.Size(49, 20)
        Me.txt_7.TabIndex = 15
        '
        'txt_6
        '
        Me.txt_6.Enabled = False
        Me.txt_6.Location = New System.Drawing.Point(79, 184)
        Me.txt_6.Name = "txt_6"
        Me.txt_6.Size = New System.Drawing.Size(49, 20)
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
        Me.txt_5.Size = New System.Drawing.Size(49, 20)
        Me.txt_5.TabIndex = 11
        '
        'txt_4
        '
        Me.txt_4.Enabled = False
        Me.txt_4.Location = New System.Drawing.Point(79, 132)
        Me.txt_4.Name = "txt_4"
        Me.txt_4.Size = New System.Drawing.Size(49, 20)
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
        Me.txt_3.Size = New System.Drawing.Size(49, 20)
        Me.txt_3.TabIndex = 7
        '
        'txt_2
        '
        Me.txt_2.Enabled = False
        Me.txt_2.Location = New System.Drawing.Point(79, 80)
        Me.txt_2.Name = "txt_2"
        Me.txt_2.Size = New System.Drawing.Size(49, 20)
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
        Me.txt_1.Size = New System.Drawing.Size(49, 20)
        Me.txt_1.TabIndex = 3
        '
        'txt_00
        '
        Me.txt_00.Enabled = False
        Me.txt_00.Location = New System.Drawing.Point(80, 28)
        Me.txt_00.Name = "txt_00"
        Me.txt_00.Size = New System.Drawing.Size(49, 20)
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_FBreal)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Location = New System.Drawing.Point(484, 83)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(148, 52)
        Me.GroupBox2.TabIndex = 59
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Fator de Boro Real:"
        '
        'txt_FBreal
        '
        Me.txt_FBreal.Enabled = False
        Me.txt_FBreal.Location = New System.Drawing.Point(59, 26)
        Me.txt_FBreal.Name = "txt_FBreal"
        Me.txt_FBreal.Size = New System.Drawing.Size(83, 20)
        Me.txt_FBreal.TabIndex = 2
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(6, 29)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(47, 13)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "Fb Real:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Txt_dimart)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Location = New System.Drawing.Point(638, 282)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(252, 65)
        Me.GroupBox3.TabIndex = 60
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Fator de Boro Real"
        '
        'Txt_dimart
        '
        Me.Txt_dimart.Location = New System.Drawing.Point(165, 23)
        Me.Txt_dimart.Multiline = True
        Me.Txt_dimart.Name = "Txt_dimart"
        Me.Txt_dimart.Size = New System.Drawing.Size(81, 28)
        Me.Txt_dimart.TabIndex = 0
        Me.Txt_dimart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(3, 16)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(156, 39)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Informe a distancia do PJ onde " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a dureza mais se aproxima da " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dureza á 50% martensita:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(638, 360)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(166, 23)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "Cálcular Fator de Boro Real"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Form7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1354, 700)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GB_4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GB_1)
        Me.Controls.Add(Me.GB_3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.GB_6)
        Me.Controls.Add(Me.GB_5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comparação entre a Curva Jominy Calculada  e a Curva Jominy Experimental par" &
    "a Aços ao Boro"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GB_4.ResumeLayout(False)
        Me.GB_4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GB_1.ResumeLayout(False)
        Me.GB_1.PerformLayout()
        Me.GB_3.ResumeLayout(False)
        Me.GB_3.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_6.ResumeLayout(False)
        Me.GB_6.PerformLayout()
        Me.GB_5.ResumeLayout(False)
        Me.GB_5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GB_4 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_mart As System.Windows.Forms.TextBox
    Friend WithEvents txt_inicial As System.Windows.Forms.TextBox
    Friend WithEvents lbl_mart As System.Windows.Forms.Label
    Friend WithEvents lbl_inicial As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_esp14 As System.Windows.Forms.TextBox
    Friend WithEvents txt_esp13 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_esp12 As System.Windows.Forms.TextBox
    Friend WithEvents txt_esp11 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_esp10 As System.Windows.Forms.TextBox
    Friend WithEvents txt_esp9 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_esp8 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_esp7 As System.Windows.Forms.TextBox
    Friend WithEvents txt_esp6 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txt_esp5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_esp4 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txt_esp3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_esp2 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txt_esp1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_esp00 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GB_1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Zr As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txt_V As System.Windows.Forms.TextBox
    Friend WithEvents txt_Cu As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txt_Mo As System.Windows.Forms.TextBox
    Friend WithEvents txt_Cr As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txt_Ni As System.Windows.Forms.TextBox
    Friend WithEvents txt_Mg As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Ni As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txt_Si As System.Windows.Forms.TextBox
    Friend WithEvents txt_C As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Si As System.Windows.Forms.Label
    Friend WithEvents lbl_C As System.Windows.Forms.Label
    Friend WithEvents GB_3 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_pol As System.Windows.Forms.TextBox
    Friend WithEvents txt_mm As System.Windows.Forms.TextBox
    Friend WithEvents lbl_pol As System.Windows.Forms.Label
    Friend WithEvents lbl_mm As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_Bo As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GB_6 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_T As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_grao As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txt_fab As System.Windows.Forms.TextBox
    Friend WithEvents txt_id As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txt_n As System.Windows.Forms.TextBox
    Friend WithEvents txt_serie As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents GB_5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button

End Class
