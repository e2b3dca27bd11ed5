' Fills a grid with random monthly figures and, for each row, adds summary statistics computed by
' Infragistics.Math. GenerateData writes the month cells and the statistic cells for every row. It
' runs on form load and again on each Recalculate click, always with 8 rows and 12 columns.
' InitializeLayout sets the column captions from resources and shades the unused column 12 gray.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Math
Public Class frmMain

    Private Sub GenerateData(ByVal totalRows As Integer, ByVal totalColumns As Integer)

        Dim data(totalRows - 1, totalColumns - 1) As Double



        ' Existing rows are cleared first, so each call replaces the grid contents instead of
        ' appending to them.
        gridDataSource.Rows.Clear()

        Dim rnd As New Random
        For Row = 0 To totalRows - 1

            Dim DataRow As Infragistics.Win.UltraWinDataSource.UltraDataRow = gridDataSource.Rows.Add()

            ' Each row gets one base from 0 to 99, and every cell adds 0 to 9 to it. For example,
            ' base 40 gives values from 40 to 49, so the values within a row spread by at most 9.
            Dim intBase As Integer = rnd.Next(100)

            ' The vector has one slot per month column, so the statistics cover only the generated
            ' cells.
            Dim v As New Vector(totalColumns)

            For Column = 0 To totalColumns - 1

                data(Row, Column) = rnd.Next(10) + intBase

                DataRow.SetCellValue(Column, data(Row, Column))

                v(Column) = data(Row, Column)

            Next

            ' The statistics go to fixed cell indices 13 to 17, leaving index 12 unwritten. Each
            ' is rounded to one decimal: twelve values summing to 546 give a mean of 45.5.
            DataRow.SetCellValue(13, Math.Round(Compute.Min(v), 1))
            DataRow.SetCellValue(14, Math.Round(Compute.Mean(v), 1))
            DataRow.SetCellValue(15, Math.Round(Compute.Max(v), 1))
            DataRow.SetCellValue(16, Math.Round(Compute.AverageDeviation(v), 1))
            DataRow.SetCellValue(17, Math.Round(Compute.Median(v), 1))

        Next
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gridData.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        gridData.DisplayLayout.PerformAutoResizeColumns(False, PerformAutoSizeType.VisibleRows)

        ' The 12 generated columns match the January to December captions set in InitializeLayout.
        GenerateData(8, 12)
    End Sub

    Private Sub gridData_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles gridData.InitializeLayout
        e.Layout.Bands(0).Columns(0).Header.Caption = My.Resources.January
        e.Layout.Bands(0).Columns(1).Header.Caption = My.Resources.February
        e.Layout.Bands(0).Columns(2).Header.Caption = My.Resources.March
        e.Layout.Bands(0).Columns(3).Header.Caption = My.Resources.April
        e.Layout.Bands(0).Columns(4).Header.Caption = My.Resources.May
        e.Layout.Bands(0).Columns(5).Header.Caption = My.Resources.June
        e.Layout.Bands(0).Columns(6).Header.Caption = My.Resources.July
        e.Layout.Bands(0).Columns(7).Header.Caption = My.Resources.August
        e.Layout.Bands(0).Columns(8).Header.Caption = My.Resources.September
        e.Layout.Bands(0).Columns(9).Header.Caption = My.Resources.October
        e.Layout.Bands(0).Columns(10).Header.Caption = My.Resources.November
        e.Layout.Bands(0).Columns(11).Header.Caption = My.Resources.December
        e.Layout.Bands(0).Columns(13).Header.Caption = My.Resources.Min
        e.Layout.Bands(0).Columns(14).Header.Caption = My.Resources.Mean
        e.Layout.Bands(0).Columns(15).Header.Caption = My.Resources.Max
        e.Layout.Bands(0).Columns(16).Header.Caption = My.Resources.AverageDeviation
        e.Layout.Bands(0).Columns(17).Header.Caption = My.Resources.Median

        ' Column 12 gets no caption and no data; its gray shading separates the months from the
        ' statistics.
        e.Layout.Bands(0).Columns(12).CellAppearance.BackColor = Color.Gray

    End Sub

    Private Sub btnRecalculate_Click(sender As Object, e As EventArgs) Handles btnRecalculate.Click
        ' Regenerates with fresh random values at the same size used on load.
        GenerateData(8, 12)
    End Sub


End Class
