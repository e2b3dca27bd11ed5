Namespace SamplesExplorer
Partial Class frm52MiscFeatures
    Inherits System.Windows.Forms.Form

    Friend WithEvents ultraCheckEditorSpecialRowSeparator_All As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
End Namespace
