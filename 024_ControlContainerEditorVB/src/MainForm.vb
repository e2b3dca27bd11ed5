' Main window that loads a style library into the Infragistics StyleManager when constructed, then
' routes five buttons to one handler that shows the matching demo form modally and disposes it
' afterward.
Imports System.Windows.Forms
Imports Microsoft.VisualBasic


Public Class MainForm
	Inherits System.Windows.Forms.Form

	Public Sub New()
		InitializeComponent()

		Dim styles As New GetStyleLibrary
		' The library from GetIsl is loaded after InitializeComponent.
		Infragistics.Win.AppStyling.StyleManager.Load(styles.GetIsl)
	End Sub


	Private Sub ShowDialogButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiffEditAndRender.Click, _
        btnEditingControl.Click, btnOnlyRenderingControl.Click, btnSameEditAndRender.Click, btnUltraTree.Click
        ' Starting at Nothing lets Finally test it; a sender matching no button shows nothing.
        Dim form As Form = Nothing
        Try
            If (sender Is btnDiffEditAndRender) Then
                form = New DifferentEditAndRenderForm
            ElseIf sender Is btnOnlyRenderingControl Then
                form = New RenderingControlForm
            ElseIf sender Is btnEditingControl Then
                form = New EditingControlForm
            ElseIf sender Is btnSameEditAndRender Then
                form = New SameRenderAndEditForm
            ElseIf sender Is btnUltraTree Then
                form = New UltraTreeRenderingControlHost
            End If
            If Nothing IsNot form Then
                form.ShowDialog(Me)
            End If
        Finally
            ' A modal form is not disposed on close, so Finally disposes it, even if ShowDialog
            ' throws.
            If Nothing IsNot form Then
                form.Dispose()
            End If
        End Try
    End Sub

End Class
