' A sample form that fills an in-memory data source with rows of integers and shows how the grid's
' value-based appearances color the same values differently per column. The constructor builds the
' data, InitializeLayout attaches a ConditionValueAppearance from a separate factory to five
' columns, and a button opens the designer dialog for the sixth column. The info label follows the
' active cell's column key. A user close only hides the form, so the same instance can be shown
' again through ShowMe.
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc

Namespace SamplesExplorer
Public Class frmConditionalFormatting
    Implements ISamplesBase

#Region "Constructor & Destructor"
#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent because ultraDataSource1 only exists once the designer
        ' code has created it.
        Me.CreateData()

    End Sub


#Region "ISamplesBase Implementation"

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If owner IsNot Nothing Then

            Me.Owner = owner

        End If

        Me.Show()
        ' Pressing Esc now acts as a click on btnTitle.
        Me.CancelButton = Me.btnTitle
        Me.CenterToScreen()
        Me.MaximizeBox = True
    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.frmConditionalFormatting_Description
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return Me.btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            ' Loads a new Image from disk on every read. Image.FromFile throws if the file under
            ' GraphicsPath is missing.
            Return Image.FromFile(clsSamplesPath.GraphicsPath + "\Previews\ConditionalFormatting.PNG")
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property
#End Region

    Private Sub FrmCutCopyPaste_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.UltraGrid1.Text = ""
        ' Sets the label once at load, before any cell has been activated.
        Me.UpdateInfoLabel()

    End Sub

    Private Sub FrmCutCopyPaste_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Only closes started by the user are intercepted. Other close reasons, such as
        ' application exit, return here and let the close proceed. An argument that is not
        ' FormClosingEventArgs falls through and is cancelled.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        ' Cancelling and hiding keeps the form instance alive, so a later ShowMe can show it
        ' again.
        e.Cancel = True
        Me.Visible = False
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Dim layout As UltraGridLayout = e.Layout
        Dim band As UltraGridBand = layout.Bands(0)
        Dim uGridOverride As UltraGridOverride = layout.Override

        ' Init select types
        '
        uGridOverride.SelectTypeCell = SelectType.None
        ' Cells, rows and columns cannot be selected, but cells still become active. Activation is
        ' what drives UpdateInfoLabel.
        uGridOverride.SelectTypeRow = SelectType.None
        uGridOverride.SelectTypeCol = SelectType.None

        ' Create operator condition
        '
        Dim operatorCondition As ConditionValueAppearance = Me.CreateOperatorConditionValueAppearance()
        ' Columns are looked up by key. A key that is not in band 0 throws here.
        band.Columns("OperatorCondition").ValueBasedAppearance = operatorCondition

        ' Create formula condition
        '
        Dim formulaColumn As UltraGridColumn = band.Columns("FormulaCondition")
        ' The column itself serves as the formula provider for the formulas below.
        Dim formulaCondition As ConditionValueAppearance = Me.CreateFormulaConditionValueAppearance(formulaColumn)
        formulaColumn.ValueBasedAppearance = formulaCondition

        ' Create condition group
        '
        Dim conditionGroupColumn As UltraGridColumn = band.Columns("ConditionGroup")
        Dim conditionGroup As ConditionValueAppearance = Me.CreateConditionGroupConditionValueAppearance(conditionGroupColumn)
        conditionGroupColumn.ValueBasedAppearance = conditionGroup

        ' Create complement condition
        '
        Dim complementCondition As ConditionValueAppearance = Me.CreateComplementConditionValueAppearance()
        band.Columns("ComplementCondition").ValueBasedAppearance = complementCondition

        ' Create true condition
        '
        Dim trueCondition As ConditionValueAppearance = Me.CreateTrueConditionValueAppearance()
        band.Columns("TrueCondition").ValueBasedAppearance = trueCondition
    End Sub

    Private Sub btnShowConditionalFormatDesigner_Click(sender As Object, e As System.EventArgs) Handles btnShowConditionalFormatDesigner.Click
        ' This column gets no appearance in InitializeLayout. It is formatted only if the designer
        ' dialog returns OK.
        Me.ShowConditionalFormatDesigner(Me.UltraGrid1.DisplayLayout.Bands(0).Columns("UserDefinedCondition"))
    End Sub

    Private Sub UltraGrid1_AfterCellActivate(sender As Object, e As System.EventArgs) Handles UltraGrid1.AfterCellActivate
        Me.UpdateInfoLabel()
    End Sub

    Private Sub CreateData()
        ' Create the data
        '
        Me.ultraDataSource1.Rows.Clear()

        ' rowCount / 2 is a Double (10.0), so value runs from 0 - 10 = -10 up to 19 - 10 = 9. Each
        ' value is a whole number, so CInt never rounds.
        Dim rowCount As Integer = 20

        For i As Integer = 0 To rowCount - 1

            Dim value As Integer = CInt(i - rowCount / 2)

            Dim row As Infragistics.Win.UltraWinDataSource.UltraDataRow = Me.ultraDataSource1.Rows.Add()

            For Each column As Infragistics.Win.UltraWinDataSource.UltraDataColumn In Me.ultraDataSource1.Band.Columns

                ' Every column in a row receives the same value. Each column therefore shows
                ' identical numbers and differs only in its formatting.
                row.SetCellValue(column, value)

            Next
        Next

    End Sub

    Private Function CreateOperatorConditionValueAppearance() As ConditionValueAppearance
        Dim conditionValueAppearance As New ConditionValueAppearance
        ' The conditions < 0 and >= 0 split all integers with no gap or overlap, so each cell
        ' matches exactly one of them. For example, -1 is red and 0 is blue.
        Dim negativeCondition As New OperatorCondition(ConditionOperator.LessThan, 0)
        Dim negativeAppearance As New Appearance("Negative")
        negativeAppearance.ForeColor = Color.Red

        Dim positiveCondition As New OperatorCondition(ConditionOperator.GreaterThanOrEqualTo, 0)
        Dim positiveAppearance As New Appearance("Positive")
        positiveAppearance.ForeColor = Color.Blue

        conditionValueAppearance.Add(negativeCondition, negativeAppearance)
        conditionValueAppearance.Add(positiveCondition, positiveAppearance)

        Return conditionValueAppearance
    End Function

    Private Function CreateFormulaConditionValueAppearance(ByVal formulaProvider As Infragistics.Win.CalcEngine.IFormulaProvider) As ConditionValueAppearance
        Dim conditionValueAppearance As New ConditionValueAppearance
        ' Each integer is either odd or even, so each cell matches one formula. For example, -3 is
        ' red and 0 is blue.
        Dim oddCondition As New FormulaCondition(formulaProvider, "isodd([ConditionValue])")
        Dim oddAppearance As New Appearance("Odd")
        oddAppearance.ForeColor = Color.Red

        Dim evenCondition As New FormulaCondition(formulaProvider, "iseven([ConditionValue])")
        Dim evenAppearance As New Appearance("Even")
        evenAppearance.ForeColor = Color.Blue

        conditionValueAppearance.Add(oddCondition, oddAppearance)
        conditionValueAppearance.Add(evenCondition, evenAppearance)

        Return conditionValueAppearance
    End Function

    Private Function CreateConditionGroupConditionValueAppearance(ByVal formulaProvider As Infragistics.Win.CalcEngine.IFormulaProvider) As ConditionValueAppearance
        Dim conditionValueAppearance As New ConditionValueAppearance
        Dim conditionGroup As New ConditionGroup

        ' Create condition group combining an operator condition and a
        ' formula condition.
        '
        Dim operatorCondition As New OperatorCondition(ConditionOperator.GreaterThanOrEqualTo, -2)
        ' The group mixes the two condition kinds: an operator test for the lower bound and a
        ' formula for the upper bound.
        Dim formulaCondition As New FormulaCondition(formulaProvider, "[ConditionValue] <= 2")

        conditionGroup.Add(operatorCondition)
        conditionGroup.Add(formulaCondition)
        ' With AND, only the values -2, -1, 0, 1 and 2 match and get green and white. With OR,
        ' every value from -10 to 9 would match, because any value failing >= -2 satisfies <= 2.
        conditionGroup.CombineOperator = LogicalOperator.AND

        Dim betweenTwoNumbersAppearance As New Appearance("Between -2 and +2")
        betweenTwoNumbersAppearance.BackColor = Color.Green
        betweenTwoNumbersAppearance.ForeColor = Color.White

        ' Only one condition is added, so values outside -2..2 get no appearance from this column.
        conditionValueAppearance.Add(conditionGroup, betweenTwoNumbersAppearance)

        Return conditionValueAppearance
    End Function

    Private Function CreateComplementConditionValueAppearance() As ConditionValueAppearance
        Dim conditionValueAppearance As New ConditionValueAppearance
        Dim operatorCondition As New OperatorCondition(ConditionOperator.LessThan, 0)
        Dim operatorAppearance As New Appearance("Negative")
        operatorAppearance.ForeColor = Color.Red

        ' The complement of < 0 matches >= 0. For example, 5 fails the negative test and so is
        ' blue, which gives the same result as the operator column with one condition reused.
        Dim complementCondition As New ComplementCondition(operatorCondition)
        Dim complementAppearance As New Appearance("Positive")
        complementAppearance.ForeColor = Color.Blue

        conditionValueAppearance.Add(operatorCondition, operatorAppearance)
        conditionValueAppearance.Add(complementCondition, complementAppearance)

        Return conditionValueAppearance
    End Function

    Private Function CreateTrueConditionValueAppearance() As ConditionValueAppearance
        Dim conditionValueAppearance As New ConditionValueAppearance
        Dim operatorCondition As New OperatorCondition(ConditionOperator.LessThan, 0)
        Dim operatorAppearance As New Appearance("Negative")
        operatorAppearance.ForeColor = Color.Red

        ' TrueCondition matches any value. Negative values therefore satisfy both conditions in
        ' this collection.
        Dim trueCondition As New TrueCondition
        Dim trueAppearance As New Appearance("Positive")
        trueAppearance.ForeColor = Color.Blue

        conditionValueAppearance.Add(operatorCondition, operatorAppearance)
        conditionValueAppearance.Add(trueCondition, trueAppearance)

        Return conditionValueAppearance
    End Function

    Private Sub ShowConditionalFormatDesigner(ByVal column As UltraGridColumn)
        ' The dialog is built from the column and disposed by Using once it closes.
        Using form As New Infragistics.Win.SupportDialogs.ConditionalFormatting.ConditionValueAppearanceForm(column)
            Dim dialogResult As DialogResult = form.ShowDialog(Me)

            If dialogResult = System.Windows.Forms.DialogResult.OK Then
                ' Only OK replaces the column's appearance. Cancel or any other result leaves the
                ' existing one in place.
                column.ValueBasedAppearance = form.ConditionValueAppearance
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Called at load and after each cell activation. Keys are matched exactly. An active cell in a
    ''' column not listed here leaves the previous label text unchanged.
    ''' </summary>
    Private Sub UpdateInfoLabel()
        If Me.UltraGrid1.ActiveCell Is Nothing Then
            Me.lblInfo.Text = My.Resources.frmConditionalFormatting_NoActiveCell
        Else
            Select Case Me.UltraGrid1.ActiveCell.Column.Key

                Case "OperatorCondition"
                    Me.lblInfo.Text = My.Resources.frmConditionalFormatting_OperatorCondition

                Case "FormulaCondition"
                    Me.lblInfo.Text = My.Resources.frmConditionalFormatting_FormulaCondition

                Case "ConditionGroup"
                    Me.lblInfo.Text = My.Resources.frmConditionalFormatting_ConditionGroup

                Case "ComplementCondition"
                    Me.lblInfo.Text = My.Resources.frmConditionalFormatting_ComplementCondition

                Case "TrueCondition"
                    Me.lblInfo.Text = My.Resources.frmConditionalFormatting_TrueCondition

                Case "UserDefinedCondition"
                    Me.lblInfo.Text = My.Resources.frmConditionalFormatting_UserDefinedCondition


            End Select
        End If
    End Sub

End Class
End Namespace
