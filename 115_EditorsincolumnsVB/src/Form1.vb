' Shows a grid bound to a small in-memory table and gives each column its own editor control, so
' each value type is edited differently. Form1_Load applies an embedded style library, binds the
' grid to TypesTable, fills the display-style combo, applies the theme checkbox and only then
' calls SetupEditors, because the columns exist only once the grid is bound. Later, the
' display-style combo pushes its style to the editors and redraws the grid, the theme checkbox
' sets OS theming on the form's Ultra controls, and a third checkbox switches the date column
' between typing and list-only picking.
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Public Class Form1
    ''' <summary>
    ''' Built on the first read of TypesTable and returned on every read after that.
    ''' </summary>
    Private tblTypes As DataTable = Nothing

	Shared Sub Main()
		Application.Run(New Form1())
	End Sub

    Public Sub New()
        InitializeComponent()
    End Sub 'New

    ''' <summary>
    ''' Set the editor or editor control to use in each column
    ''' </summary>
    Private Sub SetupEditors()
        ' Indexes follow the order the columns are added in TypesTable: 0 is Numeric, 1 Currency,
        ' and so on up to 8 Progress.
        Dim columns As ColumnsCollection = Me.ultraGrid1.DisplayLayout.Bands(0).Columns

        columns(0).Width = 40
        columns(1).Width = 60
        columns(2).Width = 60
        columns(3).Width = 100
        columns(4).Width = 60
        columns(5).Width = 100
        columns(6).Width = 60
        columns(7).Width = 60
        columns(8).Width = 100

        columns(0).EditorComponent = ultraNumericEditor1
        columns(1).EditorComponent = ultraCurrencyEditor1
        columns(1).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals

        columns(2).EditorComponent = ultraCalculatorDropDown1

        columns(3).EditorComponent = ultraOptionSet1

        columns(4).EditorComponent = ultraComboEditor1

        columns(5).EditorComponent = ultraDateTimeEditor1

        columns(6).EditorComponent = ultraTextEditor1

        ' Column 7 (Check) gets only a width, and column 8 gets a progress bar created here rather
        ' than a control placed on the form.
        columns(8).EditorComponent = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar

        ' The option values True and False match the Boolean OptionSet column.
        Me.ultraOptionSet1.Items.Clear()
        Me.ultraOptionSet1.Items.Add(True, My.Resources.Yes)
        Me.ultraOptionSet1.Items.Add(False, My.Resources.No)

        ' Data values 0 to 2 match the integers stored in the Combo column, so each row shows
        ' "Item 0", "Item 1" or "Item 2".
        Me.ultraComboEditor1.Items.Add(0, My.Resources.Item + " 0")
        Me.ultraComboEditor1.Items.Add(1, My.Resources.Item + " 1")
        Me.ultraComboEditor1.Items.Add(2, My.Resources.Item + " 2")

    End Sub

    Public ReadOnly Property TypesTable() As DataTable
        Get
            ' Creation happens once, so the sample rows are never added twice.
            If (Me.tblTypes Is Nothing) Then
                Me.tblTypes = New DataTable("tblTypes")
                tblTypes.Columns.Add("Numeric", GetType(Integer))
                tblTypes.Columns.Add("Currency", GetType(Decimal))
                tblTypes.Columns.Add("CalculatorDropDown", GetType(Decimal))
                tblTypes.Columns.Add("OptionSet", GetType(Boolean))
                tblTypes.Columns.Add("Combo", GetType(Integer))
                tblTypes.Columns.Add("DatePicker", GetType(DateTime))
                tblTypes.Columns.Add("Text", GetType(String))
                tblTypes.Columns.Add("Check", GetType(Boolean))
                tblTypes.Columns.Add("Progress", GetType(Integer))

                ' Values are given in column order. For example, 12 becomes a Decimal in Currency,
                ' and 50 sets the progress column to 50.
                tblTypes.Rows.Add(New Object() {0, 12, 0, False, 0, DateTime.Now, "Text", True, 50})
                tblTypes.Rows.Add(New Object() {2, 234.34, 0, True, 1, DateTime.Now, "Text", False, 75})
                tblTypes.Rows.Add(New Object() {4, 53.22, 0, False, 2, DateTime.Now, "Text", True, 25})
            End If

            Return tblTypes
        End Get
    End Property

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' 1. Call the GetStyleLibrary method to load the style from the embedded
        '    resource file.
        Dim t As New GetStyleLibrary
        ' 2. Call the Load method on the Infragistics.Win.AppStyling.StyleManager class,     
        StyleManager.Load(t.GetIsl)

        ' Set the grid's datasource to the DataTable that has our sample data.

        ultraGrid1.DataSource = TypesTable

        ' Vertically centres the text in every cell of the first band.
        ultraGrid1.DisplayLayout.Bands(0).Override.CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Me.cboDisplayStyle.Items.Add(EmbeddableElementDisplayStyle.Standard)
        Me.cboDisplayStyle.Items.Add(EmbeddableElementDisplayStyle.Office2000)
        Me.cboDisplayStyle.Items.Add(EmbeddableElementDisplayStyle.OfficeXP)
        Me.cboDisplayStyle.Items.Add(EmbeddableElementDisplayStyle.VisualStudio2005)

        ' Index 2 selects OfficeXP, given the order in which the items were added above.
        cboDisplayStyle.SelectedIndex = 2

        ' Apply the current theme setting.

        chkSupportThemes_CheckedChanged(Me, New EventArgs)

        ' Runs after DataSource is set because SetupEditors indexes the bound columns.
        SetupEditors()

    End Sub

    Private Sub cboDisplayStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDisplayStyle.SelectedIndexChanged
        ' The items were added as enum values, so the selected item casts straight back.
        Dim displayStyle As EmbeddableElementDisplayStyle = CType(cboDisplayStyle.SelectedItem, EmbeddableElementDisplayStyle)

        ultraCalculatorDropDown1.DisplayStyle = displayStyle
        ultraComboEditor1.DisplayStyle = displayStyle
        ultraCurrencyEditor1.DisplayStyle = displayStyle
        ultraDateTimeEditor1.DisplayStyle = displayStyle
        ultraNumericEditor1.DisplayStyle = displayStyle
        ultraTextEditor1.DisplayStyle = displayStyle

        ' UIElement can be Nothing before the grid has a layout. Dirtying the child elements makes
        ' the cells redraw with the new style.
        If (Not ultraGrid1.DisplayLayout.UIElement Is Nothing) Then
            ultraGrid1.DisplayLayout.UIElement.DirtyChildElements(True)
        End If

    End Sub

    Private Sub chkSupportThemes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSupportThemes.CheckedChanged
        ' Walks only the form's direct child controls, so controls nested inside containers are
        ' not changed.
        For Each ctl As Control In Me.Controls
            Dim ctlr As UltraControlBase
            Try
                ' A control that is not an UltraControlBase makes the cast fail, and the Catch
                ' turns that into Nothing so the control is skipped.
                ctlr = CType(ctl, UltraControlBase)
            Catch
                ctlr = Nothing
            End Try

            If (Not ctlr Is Nothing) Then
                If chkSupportThemes.Checked Then
                    ctlr.UseOsThemes = Infragistics.Win.DefaultableBoolean.True
                Else
                    ctlr.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
                End If
            End If
        Next ctl
    End Sub

    Private Sub UltraCheckEditor_PreventTyping_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraCheckEditor_PreventTyping.CheckedChanged
        ' Looks up the column by its DataTable name "DatePicker".
        Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ultraGrid1.DisplayLayout.Bands(0).Columns("DatePicker")
        If col IsNot Nothing Then
            ' DropDownList allows only picking a date when the box is checked. Unchecking restores
            ' the Default style.
            col.Style = If(Me.UltraCheckEditor_PreventTyping.Checked, Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList, Infragistics.Win.UltraWinGrid.ColumnStyle.Default)
        End If
    End Sub

End Class
