#Region " Imports "
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Resources
#End Region ' Imports

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region "Controls"
#End Region ' Controls
End Class
