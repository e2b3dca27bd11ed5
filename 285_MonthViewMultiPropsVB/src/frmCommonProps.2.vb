Imports System
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule

Partial Public Class frmCommonProps
    Inherits System.Windows.Forms.Form

#Region "Form Code "

#End Region
End Class
