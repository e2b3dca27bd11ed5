' Runs a stock-ordering form: a grid bound to an in-memory orders table, category budget panels
' that track it, and controls for the editors' display style and OS themes. On load the table is
' built and bound, and the category and ordered-amount columns get an option-set editor and a
' calculator dropdown. When a row loads, or its auto-order cell changes, the ordered amount is
' recalculated. Each committed row then fires AfterRowUpdate, which re-runs UpdateBudgets.
' UpdateBudgets subtracts every row's cost from the totals for its category.
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinEditors.UltraWinCalc


Partial Public Class Form1

	''' <summary>
	''' Holds the orders table once OrdersTable has built it, so every later access returns the same
	''' bound instance.
	''' </summary>
	Private tblOrders As DataTable = Nothing

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call.

	End Sub

	Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

		' Load the application style library.
		Dim islDeSerializer As New GetStyleLibrary()
		' Loads the style library before any control is set up, so the styling applies from the
		' first paint.
		StyleManager.Load(islDeSerializer.GetIsl())

		' Populate the display style combobox.
		cboDisplayStyle.Items.Add(CType(1, EmbeddableElementDisplayStyle))
		cboDisplayStyle.Items.Add(CType(2, EmbeddableElementDisplayStyle))
		cboDisplayStyle.Items.Add(CType(3, EmbeddableElementDisplayStyle))
		cboDisplayStyle.Items.Add(CType(5, EmbeddableElementDisplayStyle))
		' Selects the third style added. Setting SelectedIndex raises SelectedIndexChanged, which
		' runs before the grid is bound; that is why the handler checks the grid's UIElement for
		' Nothing.
		cboDisplayStyle.SelectedIndex = 2
		' Applies the checkbox's starting state once, because CheckedChanged fires only when the
		' box is toggled.
		chkSupportThemes_CheckedChanged(Me, New EventArgs())

		'you don't really have to set the Datasource property here - you could still do it in the default instance's designer 
		ultraGrid1.DataSource = Me.OrdersTable
		SetupGridMetrics()
		SetUpUltraOptionSet()

		' Columns are reached by position and follow OrdersTable's column order: 2 is OrderBudget,
		' which holds the category index 0–4 that the option set offers, and 6 is OrderedAmount.
		ultraGrid1.DisplayLayout.Bands(0).Columns(2).EditorControl = ultraOptionSet1
		ultraGrid1.DisplayLayout.Bands(0).Columns(6).EditorControl = ultraCalculatorDropDown1

		ultraGrid1.DisplayLayout.Bands(0).Columns(0).CellAppearance.TextVAlign = VAlign.Middle
		ultraGrid1.DisplayLayout.Bands(0).Columns(1).CellAppearance.TextVAlign = VAlign.Middle
		ultraGrid1.DisplayLayout.Bands(0).Columns(3).CellAppearance.TextVAlign = VAlign.Middle
		ultraGrid1.DisplayLayout.Bands(0).Columns(4).CellAppearance.TextVAlign = VAlign.Middle
		ultraGrid1.DisplayLayout.Bands(0).Columns(5).CellAppearance.TextVAlign = VAlign.Middle
		ultraGrid1.DisplayLayout.Bands(0).Columns(6).CellAppearance.TextVAlign = VAlign.Middle

		Dim currencyEditor As New UltraCurrencyEditor()
		' Replaces the editor on ItemPrice, which InitializeLayout already formatted as currency
		' and right-aligned.
		ultraGrid1.DisplayLayout.Bands(0).Columns(1).EditorControl = currencyEditor

		'widen each band depending on content size. 
		AutoSizeGridColumns(ultraGrid1)
	End Sub

	''' <summary>
	''' Sets OrderedAmount to Par minus CurrentCount for auto-order rows. For Buffalo Wings (par 5,
	''' count 3) it stores 2. Rows with auto-order off keep their current amount.
	''' </summary>
	Private Sub ultraGrid1_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles ultraGrid1.InitializeRow

		If CBool(e.Row.Cells(5).Value) Then
			' Grid event 60 is switched off while the cell is written and the row committed, and
			' switched back on afterwards.
			Me.ultraGrid1.EventManager.SetEnabled(CType(60, GridEventIds), False)
			e.Row.Cells(6).Value = e.Row.Cells(3).Value - e.Row.Cells(4).Value
			' Commits the row to the table, which raises AfterRowUpdate and so refreshes the
			' budgets.
			e.Row.Update()
			Me.ultraGrid1.EventManager.SetEnabled(CType(60, GridEventIds), True)
		End If

	End Sub

	Private Sub ultraGrid1_AfterRowUpdate(ByVal sender As Object, ByVal e As RowEventArgs) Handles ultraGrid1.AfterRowUpdate
		UpdateBudgets()
	End Sub


	Private Sub ultraGrid1_CellChange(ByVal sender As Object, ByVal e As CellEventArgs) Handles ultraGrid1.CellChange

		If e.Cell.Column.Index = 5 Then

			' Reads the editor's value rather than the cell's, because during CellChange the
			' checkbox's new state has not yet reached the cell.
			If CBool(e.Cell.Row.Cells(5).Column.Editor.Value) Then

				e.Cell.Row.Cells(6).Value = e.Cell.Row.Cells(3).Value - e.Cell.Row.Cells(4).Value
			End If
		End If

		If e.Cell.Column.Index = 2 Then

			' Copies the pending option-set choice into the cell and commits it, so the budgets
			' move at once instead of waiting for the user to leave the row.
			e.Cell.Row.Cells(2).Value = e.Cell.Row.Cells(2).Column.Editor.Value
			e.Cell.Row.Update()

		End If
	End Sub

	Private Sub ultraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles ultraGrid1.InitializeLayout

		Dim columnAppearance As Infragistics.Win.Appearance = e.Layout.Appearances.Add("Currency")
		columnAppearance.TextHAlign = HAlign.Right

		' AutoFree lets each row's height be sized independently.
		e.Layout.Override.RowSizing = RowSizing.AutoFree

		e.Layout.Bands(0).Columns(1).CellAppearance = columnAppearance
		e.Layout.Bands(0).Columns(1).Format = "c"

		e.Layout.Bands(0).Columns(3).CellAppearance = columnAppearance
		e.Layout.Bands(0).Columns(4).CellAppearance = columnAppearance

	End Sub

	''' <summary>
	''' Starts from each category's total budget and subtracts ItemPrice times OrderedAmount for
	''' every top-level row. Buffalo Wings (price 4, amount 2, category 0) takes 8 off the meat
	''' budget. If the grid has no rows, each available budget equals its total.
	''' </summary>
	Private Sub UpdateBudgets()
		Dim meatBudget As Decimal = meatTotalBudget.Value
		Dim dairyBudget As Decimal = dairyTotalBudget.Value
		Dim produceBudget As Decimal = produceTotalBudget.Value
		Dim miscFoodBudget As Decimal = miscFoodTotalBudget.Value
		Dim nonFoodBudget As Decimal = nonFoodTotalBudget.Value

		Dim row As UltraGridRow = ultraGrid1.GetRow(ChildRow.First)

		While Not row Is Nothing
			Dim orderedPrice As Decimal = row.Cells(1).Value * row.Cells(6).Value

			' A category outside 0–4 matches no case, so that row's cost is left out of every
			' budget.
			Select Case CInt(row.Cells(2).Value)
				Case 0 ' Meat
					meatBudget -= orderedPrice
				Case 1 ' Produce
					produceBudget -= orderedPrice
				Case 2 ' Dairy
					dairyBudget -= orderedPrice
				Case 3 ' Misc food
					miscFoodBudget -= orderedPrice
				Case 4 ' Non food
					nonFoodBudget -= orderedPrice
			End Select
			' GetSibling returns Nothing after the last row, which ends the loop.
			row = row.GetSibling(SiblingRow.Next)
		End While

		meatAvailableBudget.Value = meatBudget
		dairyAvailableBudget.Value = dairyBudget
		produceAvailableBudget.Value = produceBudget
		nonFoodAvailableBudget.Value = nonFoodBudget
		miscFoodAvailableBudget.Value = miscFoodBudget

		' Only a strictly negative balance is shown in red; zero stays black.
		If meatBudget < 0 Then
			meatAvailableBudget.Appearance.ForeColor = Color.Red
		Else
			meatAvailableBudget.Appearance.ForeColor = Color.Black
		End If

		If dairyBudget < 0 Then
			dairyAvailableBudget.Appearance.ForeColor = Color.Red
		Else
			dairyAvailableBudget.Appearance.ForeColor = Color.Black
		End If

		If produceBudget < 0 Then
			produceAvailableBudget.Appearance.ForeColor = Color.Red
		Else
			produceAvailableBudget.Appearance.ForeColor = Color.Black
		End If

		If nonFoodBudget < 0 Then
			nonFoodAvailableBudget.Appearance.ForeColor = Color.Red
		Else
			nonFoodAvailableBudget.Appearance.ForeColor = Color.Black
		End If

		If miscFoodBudget < 0 Then
			miscFoodAvailableBudget.Appearance.ForeColor = Color.Red
		Else
			miscFoodAvailableBudget.Appearance.ForeColor = Color.Black
		End If


	End Sub

	''' <summary>
	''' Builds the table and its fixed rows on first access and reuses it afterwards. Column order
	''' matters because the rest of the form reaches columns by index.
	''' </summary>
	Public ReadOnly Property OrdersTable() As DataTable
		'creates a DataTable on first access. 


		Get
			If Me.tblOrders Is Nothing Then
				Me.tblOrders = New DataTable("tblOrders")
				tblOrders.Columns.Add("Item", GetType(String))
				tblOrders.Columns.Add("ItemPrice", GetType(Decimal))
				tblOrders.Columns.Add("OrderBudget", GetType(Int32))
				tblOrders.Columns.Add("Par", GetType(Int32))
				tblOrders.Columns.Add("CurrentCount", GetType(Int32))
				tblOrders.Columns.Add("AutoOrder", GetType(Boolean))
				tblOrders.Columns.Add("OrderedAmount", GetType(Decimal))

				' Field order is Item, ItemPrice, category, Par, CurrentCount, AutoOrder,
				' OrderedAmount. Every row starts with OrderedAmount 0; InitializeRow fills it in
				' for auto-order rows.
				tblOrders.Rows.Add(New Object() {"Buffalo Wings", 4, 0, 5, 3, True, 0})
				tblOrders.Rows.Add(New Object() {"Stuffed Chicken", 12, 0, 10, 4, False, 0})
				tblOrders.Rows.Add(New Object() {"Steaks", 18, 0, 6, 2, True, 0})
				tblOrders.Rows.Add(New Object() {"Ribs", 12, 0, 18, 12, True, 0})
				tblOrders.Rows.Add(New Object() {"Lettuce", 3, 1, 6, 0, False, 0})
				tblOrders.Rows.Add(New Object() {"Carrots", 2, 1, 10, 7, False, 0})
				tblOrders.Rows.Add(New Object() {"Red Peppers", 2, 1, 20, 10, True, 0})
				tblOrders.Rows.Add(New Object() {"Green Peppers", 3, 1, 22, 8, False, 0})
				tblOrders.Rows.Add(New Object() {"Milk", 3, 2, 12, 2, False, 0})
				tblOrders.Rows.Add(New Object() {"Heavy Cream", 3, 2, 6, 2, False, 0})
				tblOrders.Rows.Add(New Object() {"Sour Cream", 4, 2, 8, 3, True, 0})
				tblOrders.Rows.Add(New Object() {"Ice Cream", 5, 2, 16, 10, False, 0})
				tblOrders.Rows.Add(New Object() {"Mozzarella", 3, 2, 15, 0, True, 0})
				tblOrders.Rows.Add(New Object() {"Parmesan", 2, 2, 7, 5, True, 0})
				tblOrders.Rows.Add(New Object() {"Monterey Jack", 6, 2, 4, 3, True, 0})
				tblOrders.Rows.Add(New Object() {"Cookie Crumbs", 25, 3, 1, 1, False, 0})
				tblOrders.Rows.Add(New Object() {"Snickers Bar", 1, 3, 30, 12, False, 0})
				tblOrders.Rows.Add(New Object() {"Garlic Bread", 10, 3, 30, 4, True, 0})
				tblOrders.Rows.Add(New Object() {"Glass Cleaner", 4, 4, 6, 3, True, 0})
				tblOrders.Rows.Add(New Object() {"Vacuum Cleaners", 235, 4, 1, 1, False, 0})
				tblOrders.Rows.Add(New Object() {"Towels", 0.25, 4, 40, 10, True, 0})
				tblOrders.Rows.Add(New Object() {"Napkins", 0.1, 4, 400, 12, True, 0})
			End If

			Return tblOrders
		End Get
	End Property

	Private Sub SetupGridMetrics()
		' Sets a tall row height, leaving room for the option-set editor in the category column.
		ultraGrid1.DisplayLayout.Override.DefaultRowHeight = 42

		Dim columns As ColumnsCollection = ultraGrid1.DisplayLayout.Bands(0).Columns

		columns(1).Width = 40
		columns(1).Header.Caption = My.Resources.Resources.Price
		columns(2).Width = 190
		columns(2).Header.Caption = My.Resources.Resources.Budget
		columns(3).Width = 30
		columns(4).Header.Caption = My.Resources.Resources.CurrentCount
		columns(5).Header.Caption = My.Resources.Resources.AutoOrder
		columns(6).Header.Caption = My.Resources.Resources.Ordered

	End Sub

	Private Sub SetUpUltraOptionSet()
		' Clears the option set first, so calling this more than once does not add the categories
		' twice.
		ultraOptionSet1.Items.Clear()
		' Each item's data value is the category index that UpdateBudgets switches on.
		ultraOptionSet1.Items.Add(0, My.Resources.Resources.Meat)
		ultraOptionSet1.Items.Add(1, My.Resources.Resources.Produce)
		ultraOptionSet1.Items.Add(2, My.Resources.Resources.Dairy)
		ultraOptionSet1.Items.Add(3, My.Resources.Resources.Misc)
		ultraOptionSet1.Items.Add(4, My.Resources.Resources.NonFood)

	End Sub

	Private Sub cboDisplayStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboDisplayStyle.SelectedIndexChanged
		' Applies the chosen style to every calculator dropdown and currency editor on the form.
		' The form's Controls collection holds only top-level controls, so groupBox1's children
		' are scanned in a second loop.
		Dim displayStyle As EmbeddableElementDisplayStyle = CInt(Me.cboDisplayStyle.SelectedItem)
		For Each ctrl As Control In Me.Controls
			' Cast for each type...
			Dim calc As UltraCalculatorDropDown = Nothing
			Dim ce As UltraCurrencyEditor = Nothing
			Try
				' DirectCast throws when the control is another type; the empty Catch leaves the
				' variable Nothing, so only matching controls are changed.
				calc = DirectCast(ctrl, UltraCalculatorDropDown)
			Catch ex As Exception
			End Try
			Try
				ce = DirectCast(ctrl, UltraCurrencyEditor)
			Catch ex As Exception
			End Try

			' Set their display style if they are the right type.
			If calc IsNot Nothing Then
				calc.DisplayStyle = displayStyle
			ElseIf ce IsNot Nothing Then
				ce.DisplayStyle = displayStyle
			End If
		Next

		For Each ctrl As Control In Me.groupBox1.Controls
			' Cast for each type...
			Dim calc As UltraCalculatorDropDown = Nothing
			Dim ce As UltraCurrencyEditor = Nothing
			Try
				calc = DirectCast(ctrl, UltraCalculatorDropDown)
			Catch ex As Exception
			End Try
			Try
				ce = DirectCast(ctrl, UltraCurrencyEditor)
			Catch ex As Exception
			End Try

			' Set their display style if they are the right type.
			If calc IsNot Nothing Then
				calc.DisplayStyle = displayStyle
			ElseIf ce IsNot Nothing Then
				ce.DisplayStyle = displayStyle
			End If
		Next

		If (ultraGrid1.DisplayLayout.UIElement IsNot Nothing) Then
			' Marks the grid's child elements dirty, so cells drawn through these editor controls
			' repaint in the new style.
			ultraGrid1.DisplayLayout.UIElement.DirtyChildElements(True)
		End If
	End Sub

	Private Sub chkSupportThemes_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSupportThemes.CheckedChanged
		' Walks only the form's top-level controls, so Ultra controls nested in containers keep
		' their current theme setting.
		For Each ctrl As Control In Me.Controls
			Dim cb As UltraControlBase
			Try
				' A failed cast is caught and cb is set to Nothing, which skips non-Ultra
				' controls.
				cb = CType(ctrl, UltraControlBase)
			Catch ex As Exception
				cb = Nothing
			End Try
			If cb IsNot Nothing Then
				If Me.chkSupportThemes.Checked Then
					cb.UseOsThemes = DefaultableBoolean.True
				Else
					cb.UseOsThemes = DefaultableBoolean.False
				End If
			End If
		Next
	End Sub

	''' <summary>
	''' Called last in Load, after the data is bound and the editors are assigned, so widths are
	''' measured from the rows being displayed.
	''' </summary>
	Private Sub AutoSizeGridColumns(ByVal grid As UltraGrid)
		For Each band As UltraGridBand In grid.DisplayLayout.Bands

			For Each column As UltraGridColumn In band.Columns
				' Chaptered columns, which hold child bands rather than values, are skipped.
				If Not column.IsChaptered Then
					column.PerformAutoResize(PerformAutoSizeType.VisibleRows)
				End If
			Next column
		Next band
	End Sub

End Class
