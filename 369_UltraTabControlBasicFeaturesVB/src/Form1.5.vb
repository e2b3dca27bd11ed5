' Declares three WithEvents control fields on the partial Form1 class, so methods elsewhere in the
' class can handle their events with Handles clauses.
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports Infragistics.Win.Misc

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Data members"
    Private WithEvents cboCloseButtonLocation As System.Windows.Forms.ComboBox
    Private WithEvents lblCloseButtonLocation As System.Windows.Forms.Label
    Private WithEvents chkAllowTabClosing As System.Windows.Forms.CheckBox
#End Region ' Data members
End Class
