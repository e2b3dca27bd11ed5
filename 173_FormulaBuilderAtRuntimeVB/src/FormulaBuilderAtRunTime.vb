' Builds a grid form where users author formulas at run time in a formula builder dialog, for grid
' columns and for column summaries. On load the form applies a style library and binds a generated
' table of three integer columns; grid layout then adds three unbound columns. Choosing a column
' summary, or pressing the button while exactly one column is selected, sends a formula provider
' to ShowFormulaBuilderDialog. That method attaches two filter handlers that trim which operands
' and functions the dialog offers. If the user confirms, it writes the built formula back to the
' provider.
Partial Public Class FormulaBuilderAtRunTime

    <System.STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New FormulaBuilderAtRunTime())
    End Sub

    ''' <summary>
    ''' Holds the generated table that the grid is bound to.
    ''' </summary>
    Private dt1 As DataTable

    Public Sub New()

        InitializeComponent()

    End Sub

    Private Sub FormulaBuilderAtRunTime_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim styleLibraryGetter As New GetStyleLibrary()
        ' The style library has to be loaded before the grid is bound so that the grid draws with
        ' those styles.
        Infragistics.Win.AppStyling.StyleManager.Load(styleLibraryGetter.GetIsl())

        ' Asks the data creator for three Integer columns; the table it returns is kept in dt1 and
        ' then bound to the grid.
        Me.dt1 = DummyDataCreator.GetData(10, New Type() {GetType(Integer), GetType(Integer), GetType(Integer)})
        Me.ultraGrid1.DataSource = Me.dt1

    End Sub

#Region "UltraWinGrid Code"

    Private Sub ultraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ultraGrid1.InitializeLayout

        ' Enables the summary button in column headers, which raises BeforeSummaryDialog.
        e.Layout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[True]
        ' Single column selection pairs with AfterSelectChange, which needs exactly one selected
        ' column before the button turns on.
        e.Layout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Dim resourceManager As System.Resources.ResourceManager = New System.Resources.ResourceManager("Formula_Builder_At_Run_time_VB.Strings", System.Reflection.Assembly.GetExecutingAssembly())
        ' These unbound columns get values only from formulas; ActivateOnly lets their cells take
        ' focus but blocks typing into them.
        e.Layout.Bands(0).Columns.Add(resourceManager.GetString("Unbound") & " 1").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        e.Layout.Bands(0).Columns.Add(resourceManager.GetString("Unbound") & " 2").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        e.Layout.Bands(0).Columns.Add(resourceManager.GetString("Unbound") & " 3").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly

    End Sub

    Private Sub ultraGrid1_BeforeSummaryDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeSummaryDialogEventArgs) Handles ultraGrid1.BeforeSummaryDialog

        ' Cancelling stops the grid's own summary dialog, so the formula builder opens in its
        ' place.
        e.Cancel = True

        Dim resourceManager As System.Resources.ResourceManager = New System.Resources.ResourceManager("Formula_Builder_At_Run_time_VB.Strings", System.Reflection.Assembly.GetExecutingAssembly())
        Dim summary As Infragistics.Win.UltraWinGrid.SummarySettings = Nothing
        ' Builds one summary key per column from the "Summary" resource prefix, so opening the
        ' dialog again reuses that column's existing summary.
        Dim key As String = resourceManager.GetString("Summary") & e.Column.Key
        If e.Column.Band.Summaries.Exists(key) Then
            summary = e.Column.Band.Summaries(key)
        Else
            ' A new summary starts with an empty formula and a display area of None, so nothing
            ' shows until the user sets a formula.
            summary = e.Column.Band.Summaries.Add(key, String.Empty, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, e.Column)
            summary.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.None
        End If
        Me.ShowFormulaBuilderDialog(summary)

        ' If the user cancels on a new summary, its formula stays empty and the summary is
        ' removed. An existing summary keeps its old formula and stays in place.
        If summary.Formula.Length = 0 Then
            e.Column.Band.Summaries.Remove(summary)
        Else
            ' Set SummaryDisplayArea to Top so summary will be visible
            summary.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.Top
        End If

    End Sub

    Private Sub ultraGrid1_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles ultraGrid1.AfterSelectChange

        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        ' The button works on Selected.Columns(0), so it stays enabled only while exactly one
        ' column is selected.
        buttonSelectedColumnFormulaBuilder.Enabled = (grid.Selected.Columns.Count = 1)

    End Sub


#End Region ' UltraWinGrid Code

#Region "Button Code"

    Private Sub buttonSelectedColumnFormulaBuilder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSelectedColumnFormulaBuilder.Click

        Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn = ultraGrid1.Selected.Columns(0).[Column]
        Me.ShowFormulaBuilderDialog(column)

    End Sub ' buttonSelectedColumnFormulaBuilder_Click

#End Region 'Button Code

#Region "FormulaBuilder code"

    ''' <summary>
    ''' Runs for each operand offered while a summary is edited. Operands that are not grid columns
    ''' are kept; columns other than the summary's own column are hidden.
    ''' </summary>
    Private Sub formulaBuilder_OperandInitializing(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinCalcManager.FormulaBuilder.OperandInitializingEventArgs)

        '* If the current Formula Provider is a SummarySettings object
        '  then only allow the associated column and the 'this row' operand
        '  this is optional and can be easily changed or removed altogether
        Dim currentSummary As Infragistics.Win.UltraWinGrid.SummarySettings = TryCast(e.FormulaProvider, Infragistics.Win.UltraWinGrid.SummarySettings)
        If currentSummary IsNot Nothing Then

            Dim associatedColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = currentSummary.SummaryPositionColumn

            Dim operandColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = TryCast(e.OperandContext, Infragistics.Win.UltraWinGrid.UltraGridColumn)

            If operandColumn IsNot Nothing AndAlso operandColumn IsNot associatedColumn Then
                e.Cancel = True
            End If

        End If

    End Sub

    Private Sub formulaBuilder_FunctionInitializing(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinCalcManager.FormulaBuilder.FunctionInitializingEventArgs)

        '* Remove any functions that we don't want to support
        Dim functionCategory As String = e.Function.Category
        ' Category names are compared exactly, so these three categories of functions never appear
        ' in the dialog.
        If functionCategory = "Information" OrElse functionCategory = "Logical" OrElse functionCategory = "TextAndData" Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Works for any formula provider, here a summary or a grid column, and changes its Formula
    ''' only when the dialog is confirmed.
    ''' </summary>
    Private Sub ShowFormulaBuilderDialog(ByVal formulaProvider As Infragistics.Win.CalcEngine.IFormulaProvider)

        'Create an instance
        Dim formulaBuilder As Infragistics.Win.UltraWinCalcManager.FormulaBuilder.FormulaBuilderDialog = New Infragistics.Win.UltraWinCalcManager.FormulaBuilder.FormulaBuilderDialog(formulaProvider)

        'Handle the events
        AddHandler formulaBuilder.OperandInitializing, AddressOf Me.formulaBuilder_OperandInitializing
        AddHandler formulaBuilder.FunctionInitializing, AddressOf Me.formulaBuilder_FunctionInitializing

        ' The Finally runs on both the early Return after Cancel and on exceptions. In every case
        ' it detaches the handlers and disposes the dialog.
        Try
            'Show the Formula Builder
            If formulaBuilder.ShowDialog(Me) = DialogResult.Cancel Then
                Return
            End If
            'Set formula on the IFormulaProvider
            formulaProvider.Formula = formulaBuilder.Formula
        Finally

            'Remove the event handlers
            RemoveHandler formulaBuilder.OperandInitializing, AddressOf Me.formulaBuilder_OperandInitializing
            RemoveHandler formulaBuilder.FunctionInitializing, AddressOf Me.formulaBuilder_FunctionInitializing
            formulaBuilder.Dispose()
        End Try

    End Sub ' ShowFormulaBuilderDialog

#End Region    'FormulaBuilder code

End Class
