' Draws a pie chart on C1Chart1 from a list of rows, each holding a label and a value, and adds
' handlers to print the chart or save its image. GeneraGraficoTorta resets the chart first, so
' each call replaces the earlier chart and styling.
Option Strict Off
Option Explicit On

Imports C1.Win.C1Chart
Partial Public Class FrmConto
    Inherits System.Windows.Forms.Form

#Region "Disegno grafici"
#Region "Disegno torta"
    Private Sub GeneraGraficoTorta(ByVal aDatiGrafico As ArrayList, ByVal sTitoloLegenda As String)

        C1Chart1.Reset()

        C1Chart1.BackColor = Color.White
        C1Chart1.ChartArea.Style.Font = New Font("Tahoma", 8)

        C1Chart1.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Pie

        ' we want to deal with the series list
        Dim sl As C1.Win.C1Chart.ChartDataSeriesCollection = C1Chart1.ChartGroups(0).ChartData.SeriesList
        sl.Clear()

        ' =====================================
        ' adds a new series and fills the data
        ' =====================================
        For I As Integer = 0 To aDatiGrafico.Count - 1
            ' Each row becomes its own series, so the pie gets one slice per row, sized by its
            ' share of the total. For example, values 30 and 10 give slices of 75% and 25%.
            Dim nds As C1.Win.C1Chart.ChartDataSeries = sl.AddNewSeries()

            nds.PointData.Length = 1
            ' Row index 1 holds the slice value and index 0 holds the legend label.
            nds.Y(0) = aDatiGrafico(I)(1)
            ' aggiunta per denominazione elementi leggenda
            nds.Label = aDatiGrafico(I)(0)
        Next

        ' =====================================
        ' Mostra la legenda col titolo passato
        ' =====================================
        C1Chart1.Legend.Visible = True
        C1Chart1.Legend.Text = sTitoloLegenda
        ' =====================================

    End Sub
#End Region
    Private Sub btnGraficoStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraficoStampa.Click
        C1Chart1.PrintChart(PrintScaleEnum.Document)
    End Sub

    Private Sub btnCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopia.Click
        C1Chart1.SaveImage(Imaging.ImageFormat.Bmp)
    End Sub
#End Region
End Class
