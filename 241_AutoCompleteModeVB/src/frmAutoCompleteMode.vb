' A form that switches the autocomplete behaviour of an UltraComboEditor, an UltraCombo and a grid
' column together. On load it applies a style library, labels five radio buttons from resources
' and stores an AutoCompleteMode value in each button's Tag. It binds both combos to one fruit
' table and gives the grid's Fruit column a ValueList built from a second copy of that table.
' Checking a radio button copies its tagged mode to all three controls through one shared handler.
Imports Infragistics.Win.AppStyling

Partial Public Class frmAutoCompleteMode
	Public Sub New()
		InitializeComponent()

	End Sub

	Private Sub frmAutoCompleteMode_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim styleLibraryGetter As New GetStyleLibrary()
		StyleManager.Load(styleLibraryGetter.GetIsl())

		Dim isDesignMode As Boolean = Me.DesignMode

        labelSummary.Text = My.Resources.FeatureSummary

        radioModeDefault.Text = My.Resources.DefaultBehavior
        radioModeNone.Text = My.Resources.NoneBehavior
        radioModeAppend.Text = My.Resources.AppendBehavior
        radioModeSuggest.Text = My.Resources.SuggestBehavior
        radioModeSuggestAppend.Text = My.Resources.SuggestAppendBehavior

		' The shared handler reads the mode from Tag rather than branching per button, so changing
		' a Tag here changes what that button applies.
		radioModeDefault.Tag = Infragistics.Win.AutoCompleteMode.Default
		radioModeNone.Tag = Infragistics.Win.AutoCompleteMode.None
		radioModeAppend.Tag = Infragistics.Win.AutoCompleteMode.Append
		radioModeSuggest.Tag = Infragistics.Win.AutoCompleteMode.Suggest
		radioModeSuggestAppend.Tag = Infragistics.Win.AutoCompleteMode.SuggestAppend

		Dim dt As DataTable = PopulateDataTableWithItems()

		' Next, set the correct data source and members to the UltraComboEditor
		' and UltraCombo
		ultraComboEditor1.DisplayMember = "DisplayColumn"
		ultraComboEditor1.ValueMember = "ValueColumn"
		ultraComboEditor1.DataSource = dt

		ultraCombo1.DisplayMember = "DisplayColumn"
		ultraCombo1.ValueMember = "ValueColumn"
		ultraCombo1.DataSource = dt

		' Finally, set the ValueList and DataSource for the UltraGrid.
		ultraGrid1.DisplayLayout.Bands(0).Columns("Fruit").ValueList = CreateValueList()
		ultraGrid1.DataSource = CreateEmptyTwoColumnTable()

		' Set each control's AutoCompleteMode
		ultraComboEditor1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
		ultraCombo1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
		ultraGrid1.DisplayLayout.Bands(0).Columns("Fruit").AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend

		' Finally, set the SuggestAppend setting
		radioModeSuggestAppend.Checked = True

	End Sub

	''' <summary>
	''' One switch raises this event twice: once for the button that loses its check and once for
	''' the button that gains it.
	''' </summary>
	Private Sub radioModeButtons_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radioModeDefault.CheckedChanged, radioModeNone.CheckedChanged, radioModeAppend.CheckedChanged, radioModeSuggest.CheckedChanged, radioModeSuggestAppend.CheckedChanged
		Dim rad As System.Windows.Forms.RadioButton = CType(sender, System.Windows.Forms.RadioButton)

		' The handler skips the event from the button losing its check, so the mode is applied
		' only once per switch.
		If rad.Checked Then
			ultraComboEditor1.AutoCompleteMode = DirectCast(rad.Tag, Infragistics.Win.AutoCompleteMode)
			ultraCombo1.AutoCompleteMode = DirectCast(rad.Tag, Infragistics.Win.AutoCompleteMode)
			ultraGrid1.DisplayLayout.Bands(0).Columns("Fruit").AutoCompleteMode = DirectCast(rad.Tag, Infragistics.Win.AutoCompleteMode)
		End If
	End Sub

	''' <summary>
	''' Each call builds a new table. The columns are added without a type, so they are String,
	''' which the DirectCast in CreateValueList relies on.
	''' </summary>
	Private Function PopulateDataTableWithItems() As DataTable
		Dim dt As New DataTable("Items")
		dt.Columns.Add("DisplayColumn")
		dt.Columns.Add("ValueColumn")
		dt.Rows.Add("Apple", "A0")
		dt.Rows.Add("Apricot", "A1")
		dt.Rows.Add("Avocado", "A2")
		dt.Rows.Add("Banana", "B0")
		dt.Rows.Add("Blackberry", "B1")
		dt.Rows.Add("Blueberry", "B2")
		dt.Rows.Add("Cantaloupe", "C0")
		dt.Rows.Add("Cherry", "C1")
		dt.Rows.Add("Clementine", "C2")
		dt.Rows.Add("Coconut", "C3")
		dt.Rows.Add("Cranberry", "C4")
		dt.Rows.Add("Date", "D0")
		dt.Rows.Add("Fig", "F0")
		dt.Rows.Add("Grape", "G0")
		dt.Rows.Add("Grapefruit", "G1")
		dt.Rows.Add("Guava", "G2")
		dt.Rows.Add("Honeydew", "H0")
		dt.Rows.Add("Huckleberry", "H1")
		dt.Rows.Add("Kiwi", "K0")
		dt.Rows.Add("Kumquat", "K1")
		dt.Rows.Add("Lemon", "L0")
		dt.Rows.Add("Lime", "L1")
		dt.Rows.Add("Loganberry", "L2")
		dt.Rows.Add("Mandarin", "M0")
		dt.Rows.Add("Mango", "M1")
		dt.Rows.Add("Melon", "M2")
		dt.Rows.Add("Nectarine", "N0")
		dt.Rows.Add("Orange", "O0")
		dt.Rows.Add("Papaya", "P0")
		dt.Rows.Add("Passion Fruit", "P1")
		dt.Rows.Add("Peach", "P2")
		dt.Rows.Add("Pear", "P3")
		dt.Rows.Add("Pineapple", "P4")
		dt.Rows.Add("Plum", "P5")
		dt.Rows.Add("Pomegranate", "P6")
		dt.Rows.Add("Quince", "Q0")
		dt.Rows.Add("Raisin", "R0")
		dt.Rows.Add("Raspberry", "R1")
		dt.Rows.Add("Strawberry", "S0")
		dt.Rows.Add("Tangerine", "T0")
		dt.Rows.Add("Tomato", "T1")
		dt.Rows.Add("Watermelon", "W0")

		Return dt
	End Function

	' This function populates a direct-mapped ValueList from the DataTable returned 
	' by PopulateDataTableWithItems().
	Private Function CreateValueList() As Infragistics.Win.ValueList
		Dim valueList As New Infragistics.Win.ValueList()

		Dim dt As DataTable = PopulateDataTableWithItems()

		For Each row As DataRow In dt.Rows
			' Each item stores the code as its data value and the name as its display text. For
			' example, a cell holding "A0" shows "Apple".
			valueList.ValueListItems.Add(DirectCast(row("ValueColumn"), String), DirectCast(row("DisplayColumn"), String))
		Next

		Return valueList

	End Function

	' Create a simple two-column DataTable with which to populate the grid.
	Private Function CreateEmptyTwoColumnTable() As DataTable
		Dim tbl As New DataTable()
		tbl.Columns.Add("Fruit")
		' A UInteger column holds only non-negative whole numbers, so a negative Quantity cannot
		' be stored.
		tbl.Columns.Add("Quantity", GetType(UInteger))

		Return tbl
	End Function

End Class
