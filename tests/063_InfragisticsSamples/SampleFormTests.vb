' Tests for a PDF417 barcode sample form. Activating a tree node copies its text into the barcode,
' and the error-correction combo sets the level. A minimum-error-correction check box sets a flag,
' after which a lower level picked in the combo is undone in both the barcode and the combo. Each
' test shows a new form and closes it in Finally.
Imports Infragistics.Controls.Barcodes
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Recursive lookup by name that expects exactly one match, then a cast to T.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub ActivatingTreeNode_PutsItsTextIntoBarcode()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim barcode = Find(Of UltraPdf417Barcode)(form, "Barcode")
            Dim tree = Find(Of UltraTree)(form, "treeData")
            ' After load, the barcode is expected to hold the first node's text already.
            Assert.Equal(tree.Nodes(0).Text, barcode.Data)

            tree.ActiveNode = tree.Nodes(1)
            Assert.Equal(tree.Nodes(1).Text, barcode.Data)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ManualMode_LevelComboSetsAnyLevel()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim barcode = Find(Of UltraPdf417Barcode)(form, "Barcode")
            Dim combo = Find(Of UltraComboEditor)(form, "cboErrorCorrectionLevel")
            ' Assigning Value selects the item holding that Pdf417ErrorCorrectionLevel. With
            ' minimum mode off, a level is taken as given, even when it is lower than the one
            ' before it.
            combo.Value = Pdf417ErrorCorrectionLevel.Level5
            Assert.Equal(Pdf417ErrorCorrectionLevel.Level5, barcode.ErrorCorrectionLevel)
            combo.Value = Pdf417ErrorCorrectionLevel.Level1
            Assert.Equal(Pdf417ErrorCorrectionLevel.Level1, barcode.ErrorCorrectionLevel)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MinimumMode_CheckBoxSetsFlag_AndLowerLevelIsUndone()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim barcode = Find(Of UltraPdf417Barcode)(form, "Barcode")
            Dim combo = Find(Of UltraComboEditor)(form, "cboErrorCorrectionLevel")
            Dim check = Find(Of UltraCheckEditor)(form, "cbUseMinimumErrorCorrection")
            ' Level 4 is chosen before the check box is turned on, so minimum mode starts from a
            ' known level.
            combo.Value = Pdf417ErrorCorrectionLevel.Level4
            check.Checked = True
            Assert.True(barcode.UseMinimumErrorCorrectionLevel)

            ' In minimum mode, raising the level to 6 is accepted. Choosing level 2 afterwards is
            ' undone: the barcode keeps level 6 and the combo's Value is put back to Level6, so
            ' the two stay in step.
            combo.Value = Pdf417ErrorCorrectionLevel.Level6
            Assert.Equal(Pdf417ErrorCorrectionLevel.Level6, barcode.ErrorCorrectionLevel)
            combo.Value = Pdf417ErrorCorrectionLevel.Level2
            Assert.Equal(Pdf417ErrorCorrectionLevel.Level6, barcode.ErrorCorrectionLevel)
            Assert.Equal(Pdf417ErrorCorrectionLevel.Level6, combo.Value)
        Finally
            form.Close()
        End Try
    End Sub

End Class
