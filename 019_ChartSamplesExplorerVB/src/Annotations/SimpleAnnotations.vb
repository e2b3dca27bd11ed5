' Shows a chart of bubble scatter data over a background image, with five check boxes that show or
' hide five chart annotations. On load, each check box is set from its annotation's current
' visibility. After that, each CheckedChanged handler copies its box's state back to that
' annotation, so the two stay in step. The chart must hold at least five annotations, because
' indexes 0 to 4 are read directly.
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Annotations
Public Class SimpleAnnotations
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()

		'
		' Required for Windows Form Designer support
		'
		InitializeComponent()

	End Sub 'New

	''' <summary>
	''' Setting Checked here raises the CheckedChanged handlers whenever the value changes, and they
	''' only write the same visibility back. The check boxes map to annotations out of name order:
	''' box 1 to index 0, box 3 to 1, box 4 to 2, box 2 to 3 and box 5 to 4.
	''' </summary>
	Private Sub SimpleAnnotations_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Me.ultraChart1.Data.DataSource = Config.ChartDataSet.BubbleScatterData
		' The data is bound before the annotation states are read, so the chart is populated when
		' it first draws.
		Me.ultraChart1.Data.DataBind()
		' Image.FromFile throws if the image file is not found under Config.ImagePath, which stops
		' the rest of the load.
		Me.ultraChart1.BackgroundImage = System.Drawing.Image.FromFile(Config.ImagePath & "/chart_gray_bg.jpg")

		'====================================================================
		'First Annotation
		Me.checkBox1.Checked = CType(Me.ultraChart1.Annotations(0), Infragistics.UltraChart.Resources.Appearance.Annotation).Visible

		'Second Annotation
		Me.checkBox3.Checked = CType(Me.ultraChart1.Annotations(1), Infragistics.UltraChart.Resources.Appearance.Annotation).Visible

		'Third Annotation
		Me.checkBox4.Checked = CType(Me.ultraChart1.Annotations(2), Infragistics.UltraChart.Resources.Appearance.Annotation).Visible

		'Fourth Annotation
		Me.checkBox2.Checked = CType(Me.ultraChart1.Annotations(3), Infragistics.UltraChart.Resources.Appearance.Annotation).Visible

		'Fifth Annotation
		Me.checkBox5.Checked = CType(Me.ultraChart1.Annotations(4), Infragistics.UltraChart.Resources.Appearance.Annotation).Visible
		'====================================================================

	End Sub 'SimpleAnnotations_Load


	Private Sub checkBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBox1.CheckedChanged
		CType(Me.ultraChart1.Annotations(0), Infragistics.UltraChart.Resources.Appearance.Annotation).Visible = Me.checkBox1.Checked
	End Sub 'checkBox1_CheckedChanged

	''' <summary>
	''' This box drives the fourth annotation (index 3), not the second.
	''' </summary>
	Private Sub checkBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBox2.CheckedChanged
		CType(Me.ultraChart1.Annotations(3), Infragistics.UltraChart.Resources.Appearance.Annotation).Visible = Me.checkBox2.Checked
	End Sub 'checkBox2_CheckedChanged


	Private Sub checkBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBox3.CheckedChanged
		CType(Me.ultraChart1.Annotations(1), Infragistics.UltraChart.Resources.Appearance.Annotation).Visible = Me.checkBox3.Checked
	End Sub 'checkBox3_CheckedChanged

	Private Sub checkBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBox4.CheckedChanged
		CType(Me.ultraChart1.Annotations(2), Infragistics.UltraChart.Resources.Appearance.Annotation).Visible = Me.checkBox4.Checked
	End Sub 'checkBox4_CheckedChanged

	Private Sub checkBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBox5.CheckedChanged
		CType(Me.ultraChart1.Annotations(4), Infragistics.UltraChart.Resources.Appearance.Annotation).Visible = Me.checkBox5.Checked
	End Sub 'checkBox5_CheckedChanged
End Class
End Namespace
