Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraLiveTileView1 As Infragistics.Win.UltraWinLiveTileView.UltraLiveTileView
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraComboTileResolution As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraComboEditor_TileSelection As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnRemoveLastTile As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblTileResolution As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTypeOfTile As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnAddStaticTile As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnRemoveGroup As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAddGroup As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblGroupCount As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnBackToTileView As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTouchProvider1 As Infragistics.Win.Touch.UltraTouchProvider
    Friend WithEvents lblSampleDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
End Class
