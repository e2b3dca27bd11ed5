' Hosts the layout demo forms as MDI children, opening one when its item is checked in the
' explorer bar. The item's key picks a form type. GetMdiChild then reuses an open child of exactly
' that type, or creates, parents and shows a new one, and the form is activated. Unchecking an
' item does nothing.
Imports Infragistics.Win.UltraWinExplorerBar

Public Class MainDialog

    <STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New MainDialog)
    End Sub

#Region "Constructor"

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Only a newly checked item opens a form, and a key that matches no Case is ignored.
    ''' </summary>
    Private Sub explLayoutManagers_ItemCheckStateChanged(ByVal sender As Object, ByVal e As ItemEventArgs) Handles explLayoutManagers.ItemCheckStateChanged
        If e.Item.Checked Then
            Select Case e.Item.Key
                Case "FlowVertical"
                    Me.CreateAndActivateForm(GetType(FlowLayoutVerticalDialog))

                Case "FlowHorizontal"
                    Me.CreateAndActivateForm(GetType(FlowLayoutHorizontalDialog))

                Case "GridBagExample"
                    Me.CreateAndActivateForm(GetType(GridBagLayoutExampleDialog))

                Case "GridBagAnchor"
                    Me.CreateAndActivateForm(GetType(GridBagLayoutAnchorDialog))

                Case "GridBagInsets"
                    Me.CreateAndActivateForm(GetType(GridBagLayoutInsetsDialog))

                Case "GridBagOriginSpan"
                    Me.CreateAndActivateForm(GetType(GridBagLayoutOriginSpanDialog))

                Case "GridBagWeight"
                    Me.CreateAndActivateForm(GetType(GridBagLayoutWeightDialog))
            End Select
        End If
    End Sub

    Private Sub CreateAndActivateForm(ByVal formType As Type)
		' With createIfNull set to True a form is always returned, so Activate never gets Nothing.
		Dim form As Form = Me.GetMdiChild(formType, True)
        form.Activate()
    End Sub
    Private Function GetMdiChild(ByVal formType As Type, ByVal createIfNull As Boolean) As Form

        Dim form As Form
        For Each form In MyBase.MdiChildren

            ' Is compares exact runtime types, so a subclass of formType does not match.
            If form.[GetType]() Is formType Then

                Return form
            End If
        Next form

        If Not createIfNull Then

            Return Nothing

        Else

            ' The True argument lets Activator use a non-public parameterless constructor.
            ' MdiParent is set before Show so the form opens inside this window.
            form = CType(Activator.CreateInstance(formType, True), Form)
            form.MdiParent = Me
            form.Show()
            Return form

        End If

    End Function

	Private Sub MainDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' The style library is loaded when the form loads, before any child form is shown.
		Dim sl As GetStyleLibrary = New GetStyleLibrary
		Infragistics.Win.AppStyling.StyleManager.Load(sl.GetIsl)

	End Sub

#End Region

End Class
