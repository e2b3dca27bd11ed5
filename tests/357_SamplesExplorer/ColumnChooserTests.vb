Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The column chooser's HiddenColumnsAndChildBands style lists only the hidden columns, and
' ShowBandSelectionUI puts a list of the grid's bands over the columns.
Public Class ColumnChooserTests

    <Fact>
    Public Sub ColumnChooser_HiddenAndChildBandsListsHiddenColumnsAndBandPickerShows()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnChooser = OpenSample(Of frmColumnChooser)(explorer, "ColumnChooser", New List(Of String))
            Dim chooser As UltraGridColumnChooser = Field(Of UltraGridColumnChooser)(form, "ultraGridColumnChooser1")
            Dim list As CheckedListBox = chooser.Controls.OfType(Of CheckedListBox)().Single()
            list.SetItemChecked(list.Items.IndexOf("City"), False)
            list.SetItemChecked(list.Items.IndexOf("PostalCode"), False)
            Field(Of UltraComboEditor)(form, "ultraComboEditorStyle").Value = ColumnChooserStyle.HiddenColumnsAndChildBands
            Assert.Equal(New Object() {"City", "PostalCode"}, list.Items.Cast(Of Object)().ToArray())
            ' The band picker lists the grid's bands, and a pick lists that band's hidden columns.
            Field(Of UltraComboEditor)(form, "ultraComboEditorMultipleBandSupport").Value = MultipleBandSupport.ShowBandSelectionUI
            Dim picker As ComboBox = chooser.Controls.OfType(Of ComboBox)().Single()
            Assert.True(picker.Visible)
            Assert.Equal(form.UltraGrid1.DisplayLayout.Bands.Cast(Of UltraGridBand)().Select(Function(b) CObj(b.Key)).ToArray(), picker.Items.Cast(Of Object)().ToArray())
            picker.SelectedIndex = 0
            Assert.Equal(2, list.Items.Count)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
