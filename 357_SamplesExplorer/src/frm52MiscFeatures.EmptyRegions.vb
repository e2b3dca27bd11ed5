#Region " Imports "
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid.DocumentExport
Imports Infragistics.Documents.Report.Text
Imports Infragistics.Win.UltraWinCalcManager
Imports Infragistics.Documents.Excel
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTabbedMdi

#End Region

Namespace SamplesExplorer
#Region " Miscellaneous Class "

    Partial Public Class frm52MiscFeatures
        Inherits System.Windows.Forms.Form

#Region " Miscellaneous Form Implementation "

#Region " Class Level Variables "
#End Region ' Class Level Variables

#End Region ' Miscellaneous Form Implementation
    End Class

#End Region ' Miscellaneous Class

End Namespace
