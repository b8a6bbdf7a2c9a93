<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form5
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_00 = New System.Windows.Forms.TextBox()
        Me.txt_esp00 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_1 = New System.Windows.Forms.TextBox()
        Me.txt_esp1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_2 = New System.Windows.Forms.TextBox()
        Me.txt_esp2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_3 = New System.Windows.Forms.TextBox()
        Me.txt_esp3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_4 = New System.Windows.Forms.TextBox()
        Me.txt_esp4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_5 = New System.Windows.Forms.TextBox()
        Me.txt_esp5 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_6 = New System.Windows.Forms.TextBox()
        Me.txt_esp6 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_7 = New System.Windows.Forms.TextBox()
        Me.txt_esp7 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_8 = New System.Windows.Forms.TextBox()
        Me.txt_esp8 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_9 = New System.Windows.Forms.TextBox()
        Me.txt_esp9 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_10 = New System.Windows.Forms.TextBox()
        Me.txt_esp10 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_11 = New System.Windows.Forms.TextBox()
        Me.txt_esp11 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_12 = New System.Windows.Forms.TextBox()
        Me.txt_esp12 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_13 = New System.Windows.Forms.TextBox()
        Me.txt_esp13 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_14 = New System.Windows.Forms.TextBox()
        Me.txt_esp14 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(110, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "PJ1 (00 mm)"
        '
        'txt_00
        '
        Me.txt_00.Location = New System.Drawing.Point(110, 35)
        Me.txt_00.Name = "txt_00"
        Me.txt_00.ReadOnly = True
        Me.txt_00.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp00
        '
        Me.txt_esp00.Location = New System.Drawing.Point(110, 65)
        Me.txt_esp00.Name = "txt_esp00"
        Me.txt_esp00.Size = New System.Drawing.Size(72, 20)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(192, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "PJ2 (03 mm)"
        '
        'txt_1
        '
        Me.txt_1.Location = New System.Drawing.Point(192, 35)
        Me.txt_1.Name = "txt_1"
        Me.txt_1.ReadOnly = True
        Me.txt_1.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp1
        '
        Me.txt_esp1.Location = New System.Drawing.Point(192, 65)
        Me.txt_esp1.Name = "txt_esp1"
        Me.txt_esp1.Size = New System.Drawing.Size(72, 20)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(274, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "PJ3 (05 mm)"
        '
        'txt_2
        '
        Me.txt_2.Location = New System.Drawing.Point(274, 35)
        Me.txt_2.Name = "txt_2"
        Me.txt_2.ReadOnly = True
        Me.txt_2.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp2
        '
        Me.txt_esp2.Location = New System.Drawing.Point(274, 65)
        Me.txt_esp2.Name = "txt_esp2"
        Me.txt_esp2.Size = New System.Drawing.Size(72, 20)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(356, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "PJ4 (07 mm)"
        '
        'txt_3
        '
        Me.txt_3.Location = New System.Drawing.Point(356, 35)
        Me.txt_3.Name = "txt_3"
        Me.txt_3.ReadOnly = True
        Me.txt_3.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp3
        '
        Me.txt_esp3.Location = New System.Drawing.Point(356, 65)
        Me.txt_esp3.Name = "txt_esp3"
        Me.txt_esp3.Size = New System.Drawing.Size(72, 20)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(438, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "PJ5 (09 mm)"
        '
        'txt_4
        '
        Me.txt_4.Location = New System.Drawing.Point(438, 35)
        Me.txt_4.Name = "txt_4"
        Me.txt_4.ReadOnly = True
        Me.txt_4.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp4
        '
        Me.txt_esp4.Location = New System.Drawing.Point(438, 65)
        Me.txt_esp4.Name = "txt_esp4"
        Me.txt_esp4.Size = New System.Drawing.Size(72, 20)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(520, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "PJ6 (11 mm)"
        '
        'txt_5
        '
        Me.txt_5.Location = New System.Drawing.Point(520, 35)
        Me.txt_5.Name = "txt_5"
        Me.txt_5.ReadOnly = True
        Me.txt_5.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp5
        '
        Me.txt_esp5.Location = New System.Drawing.Point(520, 65)
        Me.txt_esp5.Name = "txt_esp5"
        Me.txt_esp5.Size = New System.Drawing.Size(72, 20)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(602, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "PJ7 (13 mm)"
        '
        'txt_6
        '
        Me.txt_6.Location = New System.Drawing.Point(602, 35)
        Me.txt_6.Name = "txt_6"
        Me.txt_6.ReadOnly = True
        Me.txt_6.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp6
        '
        Me.txt_esp6.Location = New System.Drawing.Point(602, 65)
        Me.txt_esp6.Name = "txt_esp6"
        Me.txt_esp6.Size = New System.Drawing.Size(72, 20)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(684, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "PJ8 (15 mm)"
        '
        'txt_7
        '
        Me.txt_7.Location = New System.Drawing.Point(684, 35)
        Me.txt_7.Name = "txt_7"
        Me.txt_7.ReadOnly = True
        Me.txt_7.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp7
        '
        Me.txt_esp7.Location = New System.Drawing.Point(684, 65)
        Me.txt_esp7.Name = "txt_esp7"
        Me.txt_esp7.Size = New System.Drawing.Size(72, 20)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(766, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "PJ9 (20 mm)"
        '
        'txt_8
        '
        Me.txt_8.Location = New System.Drawing.Point(766, 35)
        Me.txt_8.Name = "txt_8"
        Me.txt_8.ReadOnly = True
        Me.txt_8.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp8
        '
        Me.txt_esp8.Location = New System.Drawing.Point(766, 65)
        Me.txt_esp8.Name = "txt_esp8"
        Me.txt_esp8.Size = New System.Drawing.Size(72, 20)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(848, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "PJ10 (25 mm)"
        '
        'txt_9
        '
        Me.txt_9.Location = New System.Drawing.Point(848, 35)
        Me.txt_9.Name = "txt_9"
        Me.txt_9.ReadOnly = True
        Me.txt_9.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp9
        '
        Me.txt_esp9.Location = New System.Drawing.Point(848, 65)
        Me.txt_esp9.Name = "txt_esp9"
        Me.txt_esp9.Size = New System.Drawing.Size(72, 20)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(930, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "PJ11 (30 mm)"
        '
        'txt_10
        '
        Me.txt_10.Location = New System.Drawing.Point(930, 35)
        Me.txt_10.Name = "txt_10"
        Me.txt_10.ReadOnly = True
        Me.txt_10.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp10
        '
        Me.txt_esp10.Location = New System.Drawing.Point(930, 65)
        Me.txt_esp10.Name = "txt_esp10"
        Me.txt_esp10.Size = New System.Drawing.Size(72, 20)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1012, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "PJ12 (35 mm)"
        '
        'txt_11
        '
        Me.txt_11.Location = New System.Drawing.Point(1012, 35)
        Me.txt_11.Name = "txt_11"
        Me.txt_11.ReadOnly = True
        Me.txt_11.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp11
        '
        Me.txt_esp11.Location = New System.Drawing.Point(1012, 65)
        Me.txt_esp11.Name = "txt_esp11"
        Me.txt_esp11.Size = New System.Drawing.Size(72, 20)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(1094, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "PJ13 (40 mm)"
        '
        'txt_12
        '
        Me.txt_12.Location = New System.Drawing.Point(1094, 35)
        Me.txt_12.Name = "txt_12"
        Me.txt_12.ReadOnly = True
        Me.txt_12.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp12
        '
        Me.txt_esp12.Location = New System.Drawing.Point(1094, 65)
        Me.txt_esp12.Name = "txt_esp12"
        Me.txt_esp12.Size = New System.Drawing.Size(72, 20)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(1176, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "PJ14 (45 mm)"
        '
        'txt_13
        '
        Me.txt_13.Location = New System.Drawing.Point(1176, 35)
        Me.txt_13.Name = "txt_13"
        Me.txt_13.ReadOnly = True
        Me.txt_13.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp13
        '
        Me.txt_esp13.Location = New System.Drawing.Point(1176, 65)
        Me.txt_esp13.Name = "txt_esp13"
        Me.txt_esp13.Size = New System.Drawing.Size(72, 20)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(1258, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "PJ15 (50 mm)"
        '
        'txt_14
        '
        Me.txt_14.Location = New System.Drawing.Point(1258, 35)
        Me.txt_14.Name = "txt_14"
        Me.txt_14.ReadOnly = True
        Me.txt_14.Size = New System.Drawing.Size(72, 20)
        '
        'txt_esp14
        '
        Me.txt_esp14.Location = New System.Drawing.Point(1258, 65)
        Me.txt_esp14.Name = "txt_esp14"
        Me.txt_esp14.Size = New System.Drawing.Size(72, 20)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Teórica (HRC)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Prática (HRC)"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(926, 100)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(134, 23)
        Me.Button1.Text = "Gerar Gráfico"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(1066, 100)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(134, 23)
        Me.Button3.Text = "Limpar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(1208, 100)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(134, 23)
        Me.Button4.Text = "Voltar"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.AxisX.Interval = 1.0R
        ChartArea1.AxisX.Maximum = 16.0R
        ChartArea1.AxisX.Minimum = 0.0R
        ChartArea1.AxisX.Title = "Pontos Jominy de Verificação (PJ)"
        ChartArea1.AxisY.Interval = 10.0R
        ChartArea1.AxisY.Minimum = 0.0R
        ChartArea1.AxisY.MinorGrid.Enabled = True
        ChartArea1.AxisY.MinorGrid.Interval = 5.0R
        ChartArea1.AxisY.MinorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisY.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.AxisY.Title = "Indice de Dureza Rockwell (HRC)"
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Legend1.Title = "Legenda:"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(12, 135)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New System.Drawing.Size(1336, 300)
        Title1.Font = New System.Drawing.Font("Segoe Print", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "Title1"
        Title1.Text = "Comparação entre Curvas Jominy Calculada e Experimental de Aços sem teor de Boro"
        Me.Chart1.Titles.Add(Title1)
        '
        'Form5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 450)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_00)
        Me.Controls.Add(Me.txt_esp00)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_1)
        Me.Controls.Add(Me.txt_esp1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_2)
        Me.Controls.Add(Me.txt_esp2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_3)
        Me.Controls.Add(Me.txt_esp3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_4)
        Me.Controls.Add(Me.txt_esp4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_5)
        Me.Controls.Add(Me.txt_esp5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_6)
        Me.Controls.Add(Me.txt_esp6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_7)
        Me.Controls.Add(Me.txt_esp7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt_8)
        Me.Controls.Add(Me.txt_esp8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt_9)
        Me.Controls.Add(Me.txt_esp9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt_10)
        Me.Controls.Add(Me.txt_esp10)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txt_11)
        Me.Controls.Add(Me.txt_esp11)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txt_12)
        Me.Controls.Add(Me.txt_esp12)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txt_13)
        Me.Controls.Add(Me.txt_esp13)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txt_14)
        Me.Controls.Add(Me.txt_esp14)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Chart1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Form5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comparação entre a Curva Jominy Calculada e a Curva Jominy Experimental para Aços sem teor de Boro"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_00 As TextBox
    Friend WithEvents txt_esp00 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_1 As TextBox
    Friend WithEvents txt_esp1 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_2 As TextBox
    Friend WithEvents txt_esp2 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_3 As TextBox
    Friend WithEvents txt_esp3 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txt_4 As TextBox
    Friend WithEvents txt_esp4 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txt_5 As TextBox
    Friend WithEvents txt_esp5 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txt_6 As TextBox
    Friend WithEvents txt_esp6 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txt_7 As TextBox
    Friend WithEvents txt_esp7 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txt_8 As TextBox
    Friend WithEvents txt_esp8 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txt_9 As TextBox
    Friend WithEvents txt_esp9 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txt_10 As TextBox
    Friend WithEvents txt_esp10 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txt_11 As TextBox
    Friend WithEvents txt_esp11 As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txt_12 As TextBox
    Friend WithEvents txt_esp12 As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents txt_13 As TextBox
    Friend WithEvents txt_esp13 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txt_14 As TextBox
    Friend WithEvents txt_esp14 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
