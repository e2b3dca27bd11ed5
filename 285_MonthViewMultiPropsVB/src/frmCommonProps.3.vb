#Region "Imports"

Imports Infragistics.Win.UltraWinSchedule

#End Region ' Imports

Partial Public Class frmCommonProps
    Inherits System.Windows.Forms.Form

End Class
