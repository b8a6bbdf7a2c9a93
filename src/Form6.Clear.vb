' Resets the form to a blank state when Btt_limpar is clicked: every input and result text box is
' emptied, the chart's series are replaced by a fresh spline series, and focus returns to the
' first input. The chart is rebuilt only after the boxes are cleared, so the new series reads the
' emptied values.
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of steps matters here: the text boxes are cleared first, and the chart points read
    ''' from them afterwards. Swapping those two blocks would plot the previous values instead of a
    ''' blank curve.
    ''' </summary>
    Private Sub Btt_limpar_Click(sender As Object, e As EventArgs) Handles Btt_limpar.Click
        txt_C.Text = ""
        txt_Si.Text = ""
        txt_Mg.Text = ""
        txt_Ni.Text = ""
        txt_Cr.Text = ""
        txt_Mo.Text = ""
        txt_Cu.Text = ""
        txt_V.Text = ""
        txt_Zr.Text = ""
        Txt_Bo.Text = ""

        Txt_Cmin.Text = ""
        Txt_SiMin.Text = ""
        Txt_MgMin.Text = ""
        Txt_NiMin.Text = ""
        Txt_CrMin.Text = ""
        Txt_MoMin.Text = ""
        Txt_CuMin.Text = ""
        Txt_VMin.Text = ""
        Txt_ZrMin.Text = ""
        Txt_BoMin.Text = ""

        Txt_CMax.Text = ""
        Txt_SiMax.Text = ""
        Txt_MgMax.Text = ""
        Txt_NiMax.Text = ""
        Txt_CrMax.Text = ""
        Txt_MoMax.Text = ""
        Txt_CuMax.Text = ""
        Txt_VMax.Text = ""
        Txt_ZrMax.Text = ""
        Txt_BoMax.Text = ""

        txt_fmC.Text = ""
        txt_fmSi.Text = ""
        txt_fmMg.Text = ""
        txt_fmNi.Text = ""
        txt_fmCr.Text = ""
        txt_fmMo.Text = ""
        txt_fmCu.Text = ""
        txt_fmV.Text = ""
        txt_fmZr.Text = ""
        Txt_fmBo.Text = ""

        txt_pol.Text = ""
        txt_mm.Text = ""

        txt_inicial.Text = ""
        txt_mart.Text = ""

        txt_00.Text = ""
        txt_1.Text = ""
        txt_2.Text = ""
        txt_3.Text = ""
        txt_4.Text = ""
        txt_5.Text = ""
        txt_6.Text = ""
        txt_7.Text = ""
        txt_8.Text = ""
        txt_9.Text = ""
        txt_10.Text = ""
        txt_11.Text = ""
        txt_12.Text = ""
        txt_13.Text = ""
        txt_14.Text = ""

        txt_n.Text = ""
        txt_id.Text = ""
        txt_serie.Text = ""
        txt_fab.Text = ""
        txt_T.Text = ""
        txt_grao.Text = ""

        ' Removing every existing series drops the previously plotted curve, so only the series
        ' created below remains on Chart1.
        Chart1.Series.Clear()

        ' A new series object is built on each click rather than reusing the old one, which the
        ' Clear call above has already detached.
        Dim Indice_Jominy As New Series("Indice de Dureza Jominy")

        Indice_Jominy.ChartType = SeriesChartType.Spline
        Indice_Jominy.BorderWidth = 3
        Indice_Jominy.ShadowOffset = 1

        ' Each AddY call appends one point in the order written. These boxes were emptied earlier
        ' in this method, so none of the points carry a value the user entered.
        Indice_Jominy.Points.AddY(txt_00.Text)
        Indice_Jominy.Points.AddY(txt_00.Text)
        Indice_Jominy.Points.AddY(txt_1.Text)
        Indice_Jominy.Points.AddY(txt_2.Text)
        Indice_Jominy.Points.AddY(txt_3.Text)
        Indice_Jominy.Points.AddY(txt_4.Text)
        Indice_Jominy.Points.AddY(txt_5.Text)
        Indice_Jominy.Points.AddY(txt_6.Text)
        Indice_Jominy.Points.AddY(txt_7.Text)
        Indice_Jominy.Points.AddY(txt_8.Text)
        Indice_Jominy.Points.AddY(txt_9.Text)
        Indice_Jominy.Points.AddY(txt_10.Text)
        Indice_Jominy.Points.AddY(txt_11.Text)
        Indice_Jominy.Points.AddY(txt_12.Text)
        Indice_Jominy.Points.AddY(txt_13.Text)

        ' Putting focus back on txt_C lets the user start typing a new entry straight away.
        txt_C.Focus()

    End Sub


End Class
