' Creates the text styles the Main form uses when writing documents. Each Style pairs a font,
' named by the Shared_FontName resource, with a brush colour. All the styles are assigned to form
' fields in SetupStyles. Those fields hold Nothing until SetupStyles runs, so it must be called
' before any code that reads them.
Imports Infragistics.Documents.Reports.Report
Imports Infragistics.Documents.Reports.Report.Text
Imports Infragistics.Documents.Reports.Graphics

Namespace DocumentExporterGallery.Infragistics.Guidance.Documents
Partial Public Class Main
	Inherits System.Windows.Forms.Form

#Region "Fields"
#End Region	' Fields

#Region "Private Methods"

#Region "SetupStyles"
	''' <summary>
	''' Every call builds new Font and Style objects, so calling it again replaces all nine fields
	''' with fresh instances rather than changing the old ones.
	''' </summary>
	Private Sub SetupStyles()
		normalStyle = New Global.Infragistics.Documents.Reports.Report.Text.Style(New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12), Global.Infragistics.Documents.Reports.Graphics.Brushes.Black)
		redSubscriptStyle = New Global.Infragistics.Documents.Reports.Report.Text.Style(New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12), Global.Infragistics.Documents.Reports.Graphics.Brushes.Red)
		' The subscript variant is set after construction. Apart from it, redSubscriptStyle
		' matches redStyle, which is 12-point red.
		redSubscriptStyle.FontVariant = Global.Infragistics.Documents.Reports.Report.FontVariant.Subscript
		blueStyle = New Global.Infragistics.Documents.Reports.Report.Text.Style(New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12), Global.Infragistics.Documents.Reports.Graphics.Brushes.DarkBlue)
		redStyle = New Global.Infragistics.Documents.Reports.Report.Text.Style(New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12), Global.Infragistics.Documents.Reports.Graphics.Brushes.Red)
		' Bold is passed as a third font argument, while the styles above use the two-argument
		' font with only a name and size.
		boldStyle = New Global.Infragistics.Documents.Reports.Report.Text.Style(New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12, Global.Infragistics.Documents.Reports.Graphics.FontStyle.Bold), Global.Infragistics.Documents.Reports.Graphics.Brushes.Black)
		' This underlined style is 10-point, smaller than the 12-point body styles.
		blueUnderlineStyle = New Global.Infragistics.Documents.Reports.Report.Text.Style(New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 10, Global.Infragistics.Documents.Reports.Graphics.FontStyle.Underline), Global.Infragistics.Documents.Reports.Graphics.Brushes.DarkBlue)
		' At 20-point, this is the largest size here; blackLargeStyle below uses 16.
		blueLargeStyle = New Global.Infragistics.Documents.Reports.Report.Text.Style(New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 20), Global.Infragistics.Documents.Reports.Graphics.Brushes.DarkBlue)
		blackLargeStyle = New Global.Infragistics.Documents.Reports.Report.Text.Style(New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 16), Global.Infragistics.Documents.Reports.Graphics.Brushes.Black)
		greenStyle = New Global.Infragistics.Documents.Reports.Report.Text.Style(New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 10), Global.Infragistics.Documents.Reports.Graphics.Brushes.DarkGreen)
	End Sub
#End Region	' SetupStyles

#End Region	' Private Methods

End Class
End Namespace
