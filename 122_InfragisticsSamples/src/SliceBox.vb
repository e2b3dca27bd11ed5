' Builds a user control for one slice, using its label as the control's name and group box
' caption, and showing the budget and spending amounts.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinDataChart
Imports Infragistics.Win.Misc
Imports Infragistics.Win.DataVisualization

Partial Public Class SliceBox
    Inherits UserControl
    Public Sub New(ByVal sliceLabel As String, ByVal budget As Double, ByVal spending As Double)
        InitializeComponent()
        Me.Name = sliceLabel
        uGBSlice.Text = sliceLabel
        ' Convert.ToString formats the Double using the current culture, so the decimal separator
        ' follows the user's locale.
        uLabBudget.Text = My.Resources.Budget & Convert.ToString(budget)
        uLabSpending.Text = My.Resources.Spending & Convert.ToString(spending)
    End Sub
End Class
