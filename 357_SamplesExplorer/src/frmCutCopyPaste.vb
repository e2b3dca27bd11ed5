Namespace SamplesExplorer
Public Class frmCutCopyPaste
    Implements ISamplesBase

#Region "ISamplesBase"
    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        ' A Nothing owner leaves any previously set owner in place.
        If Not owner Is Nothing Then
            Me.Owner = owner
        End If
        MyBase.Show()
        ' Escape now clicks btnTitle.
        Me.CancelButton = btnTitle
        CenterToScreen()
        Me.MaximizeBox = True
    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.frmCutCopyPaste_Description
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            ' Each read loads a new image from disk, which stays locked until the image is
            ' disposed by the caller; a missing file throws.
            Return System.Drawing.Bitmap.FromFile(String.Concat(clsSamplesPath.GraphicsPath, "\Previews\CutCopyPaste.PNG"))
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property
#End Region

#Region "frmCutCopyPaste Sample specific code"
    Private Sub FrmCutCopyPaste_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        UltraGrid1.Text = ""

        'Assign the customers as the DataSource for the UltraGrid
        Dim objGetData As New clsADONWind
        Dim o As Object = objGetData.GetCustomers

        ' Binding the data source raises InitializeLayout, where the column and multi-cell
        ' settings are applied.
        UltraGrid1.DataSource = o

    End Sub
    ''' <summary>
    ''' Closing is cancelled and the form only hidden, so the same instance survives and can be
    ''' shown again through ShowMe; closing never disposes it.
    ''' </summary>
    Private Sub FrmCutCopyPaste_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        Me.Visible = False
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        e.Layout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.All
        ' This replaces the designer's CellSelect click action, because InitializeLayout runs when
        ' the DataSource is set, after InitializeComponent.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText

        ' Hide the CustomerID column
        e.Layout.Bands(0).Columns("CustomerID").Hidden = True

    End Sub

    Private Sub UltraGrid1_Error(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ErrorEventArgs) Handles UltraGrid1.Error
        If e.ErrorType = Infragistics.Win.UltraWinGrid.ErrorType.MultiCellOperation Then

            ' Cancel the current multi-cell operation
            CType(e, System.ComponentModel.CancelEventArgs).Cancel = True

            ' Capture the operation error message
            Dim details As New System.Text.StringBuilder
            ' The frmCutCopyPaste_Error1 resource must hold a {0} placeholder for the operation
            ' name.
            details.AppendFormat(My.Resources.frmCutCopyPaste_Error1, _
                                 e.MultiCellOperationErrorInfo.Operation.ToString)
            details.Append(Environment.NewLine)
            details.Append(My.Resources.frmCutCopyPaste_Error2)
            details.Append(Environment.NewLine)
            details.Append(Environment.NewLine)
            details.AppendFormat("""{0}""", e.ErrorText)

            Dim cell As Infragistics.Win.UltraWinGrid.UltraGridCell = e.MultiCellOperationErrorInfo.ErrorCell
            ' ErrorCell can be Nothing when the failure is not tied to one cell; the message then
            ' omits the row and column line.
            If Not cell Is Nothing Then

                ' Get row and column of error cell.
                Dim rowIndex As Integer = cell.Row.Index
                Dim columnCaption As String = cell.Column.Header.Caption

                details.Append(Environment.NewLine)
                ' frmCutCopyPaste_Error3 takes {0} as the zero-based row index within its parent
                ' rows and {1} as the column caption, so the first row is reported as 0.
                details.AppendFormat(My.Resources.frmCutCopyPaste_Error3, _
                                     rowIndex, _
                                     columnCaption)

            End If

            ' Passing Me as the owner makes the message box modal to this form.
            MessageBox.Show(Me, details.ToString())
        End If

    End Sub


    Private Sub btnCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCut.Click
        ' When the Cut button is clicked, issue a Cut command via the PerformAction method.
        UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.Cut)
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' When the Copy button is clicked, issue a Copy command via the PerformAction method.
        UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.Copy)
    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        ' When the Paste button is clicked, issue a Paste command via the PerformAction method.
        UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.Paste)
    End Sub

    Private Sub btnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUndo.Click
        ' When the Undo button is clicked, issue an Undo command via the PerformAction method.
        UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.Undo)
    End Sub

    Private Sub btnRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRedo.Click
        ' When the Redo button is clicked, issue a Redo command via the PerformAction method.
        UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.Redo)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' When the Delete button is clicked, issue a Delete Cells command via the PerformAction method.
        UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.DeleteCells)
    End Sub

    ' To determine whether an UltraGridAction is allowed, you call the IsActionAllowed method on the 
    ' UltraGrid's KeyActionMappings collection, passing in a member of the UltraGridAction enumeration
    ' and the grid's current state.
    '
    ' This method returns True if the action is allowed in that state -- provided it was not disallowed
    ' in the EventArgs of events that support the KeyActionMappings concept.
    '
    ' This method demonstrates how to write a simple method to determine if a particular action is allowed.
    Private Function CanPerformAction(ByVal action As Infragistics.Win.UltraWinGrid.UltraGridAction) As Boolean
        ' The answer reflects the grid's state at the moment of the call, so it must be
        ' re-evaluated whenever selection or content changes.
        Return UltraGrid1.KeyActionMappings.IsActionAllowed(action, UltraGrid1.CurrentState)
    End Function

    ''' <summary>
    ''' Buttons are refreshed only from this event and AfterPerformAction; before either fires they
    ''' keep their designer-set state.
    ''' </summary>
    Private Sub UltraGrid1_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles UltraGrid1.AfterSelectChange
        ' When the cell selection changes (or when the active cell changes), update the state of the buttons
        ' to indicate whether the associated action is allowed.
        UpdateButtonEnabledStates()
    End Sub

    Private Sub UltraGrid1_AfterPerformAction(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterUltraGridPerformActionEventArgs) Handles UltraGrid1.AfterPerformAction
        ' When an action is performed, update the state of the buttons to indicate whether the
        ' associated action is allowed.
        UpdateButtonEnabledStates()
    End Sub

    ' This method updates the state of the buttons by calling the CanPerformAction method specifying the
    ' UltraGridAction members that correspond to the button actions.
    Private Sub UpdateButtonEnabledStates()
        btnCopy.Enabled = CanPerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.Copy)
        btnCut.Enabled = CanPerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.Cut)
        btnPaste.Enabled = CanPerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.Paste)
        btnUndo.Enabled = CanPerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.Undo)
        btnRedo.Enabled = CanPerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.Redo)
        btnDelete.Enabled = CanPerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.DeleteCells)
    End Sub

#End Region

End Class
End Namespace
