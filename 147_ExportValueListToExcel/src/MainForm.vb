''' <summary>
''' Sets up a grid demo whose drop-down column values can be exported to an Excel file. On load it
''' applies the style library, builds the export path from the startup folder plus a resource
''' string, binds the grid to a fresh TestData list, and then attaches a value list to the Computer
''' column. CreateValueList must run after the data source is set, because it looks up the Computer
''' column in band 0. The export button writes the grid to the path in the text box and reports
''' success or failure in a message box.
''' </summary>
Public Class MainForm

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        '//各コントロールのテーマ設定

        Dim GetStyleLibrary = New GetStyleLibrary
        Infragistics.Win.AppStyling.StyleManager.Load(GetStyleLibrary.GetIsl())

        '//パス・データ設定
        UltraTextEditor_FilePath.Text = Application.StartupPath & My.Resources.UltraTextEditor_FilePath
        UltraGrid1.DataSource = New TestData

        '=====================================================================
        'ValueListを設定
        '=====================================================================
        'UltraGridのValueListにバインドする
        CreateValueList(UltraGrid1)
        '=====================================================================

    End Sub

    Sub CreateValueList(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid)

        ' The Exists check stops a second call from adding a duplicate "vList" to the layout.
        If UltraGrid1.DisplayLayout.ValueLists.Exists("vList") = False Then
            Dim v As Infragistics.Win.ValueList = UltraGrid1.DisplayLayout.ValueLists.Add("vList")

            ' These five entries match the five Computer values in TestData, so every row's value
            ' is found in the list.
            v.ValueListItems.Add("Apple")
            v.ValueListItems.Add("IBM")
            v.ValueListItems.Add("SONY")
            v.ValueListItems.Add("DELL")
            v.ValueListItems.Add("Toshiba")

            Dim clm = UltraGrid1.DisplayLayout.Bands(0).Columns("Computer")
            clm.ValueList = v
            clm.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownValidate
            clm.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Default

        End If
    End Sub

    '=====================================================================
    'エクスポートボタンクリック時の処理
    '=====================================================================
    Private Sub UltraButton_ExportToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_ExportToExcel.Click
        Try
            ' Any exception, such as a bad or locked path, falls into the bare Catch and is only
            ' reported, not rethrown.
            UltraGridExcelExporter1.Export(UltraGrid1, UltraTextEditor_FilePath.Text)
            MessageBox.Show(My.Resources.Message_Exported & UltraTextEditor_FilePath.Text)
        Catch
            MessageBox.Show(My.Resources.Message_Failed & UltraTextEditor_FilePath.Text)
        End Try
    End Sub

End Class
