' Lets the user restyle the three lines of a bound line chart through per-day combo boxes and
' numeric spinners. On load the form binds the chart to a shared data adapter and fills each style
' combo with the names of the matching Infragistics enum. It then selects, in each control, the
' value the chart currently holds, so the controls start in step with the chart. From then on each
' change event parses the control's text or value back into the chart: the Monday controls drive
' LineAppearances(0), Tuesday (1) and Wednesday (2). The lists must be filled before any selection
' is made, and the chart must carry at least three line appearances.
Option Explicit On

Namespace Gallery.LineSpline
	''' <summary>
	''' Holds no style state of its own; the chart's LineAppearances collection is the one store
	''' that Load reads and every handler writes.
	''' </summary>
	Public Class LineChartStyles

		Public Sub New()
			MyBase.New()

			'This call is required by the Windows Form Designer.
			InitializeComponent()

			'Add any initialization after the InitializeComponent() call

		End Sub

		''' <summary>
		''' Setting SelectedItem raises SelectedIndexChanged when the index moves off -1, so each
		''' initial selection below also runs the matching handler, which writes the same value back
		''' into the chart.
		''' </summary>
		Private Sub LineChartStyles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

			' Binding comes first so the chart has its rows before any appearance is read;
			' DataBind pulls them from the adapter set as DataSource.
			Me.ultraChart1.Data.DataSource = Config.ChartDataSet._3LinesDataAdapter
			Me.ultraChart1.Data.DataBind()

			Dim str As String
			' Enum.GetNames yields the member names as strings, and the handlers depend on that,
			' because Enum.Parse turns exactly these names back into values. One loop fills all
			' three days so their lists stay identical.
			For Each str In System.Enum.GetNames(GetType(Infragistics.UltraChart.Shared.Styles.LineDrawStyle))
				Me.cmbDrawStyleMonday.Items.Add(str)
				Me.cmbDrawStyleTuesday.Items.Add(str)
				Me.cmbDrawStyleWednesday.Items.Add(str)
			Next

			' The start and end cap combos of every day share the same LineCapStyle names, six
			' lists in all.
			For Each str In System.Enum.GetNames(GetType(Infragistics.UltraChart.Shared.Styles.LineCapStyle))
				Me.cmbEndStyleMonday.Items.Add(str)
				Me.cmbStartStyleMonday.Items.Add(str)
				Me.cmbEndStyleTuesday.Items.Add(str)
				Me.cmbStartStyleTuesday.Items.Add(str)
				Me.cmbEndStyleWednesday.Items.Add(str)
				Me.cmbStartStyleWednesday.Items.Add(str)
			Next

			For Each str In System.Enum.GetNames(GetType(Infragistics.UltraChart.Shared.Styles.SymbolIcon))
				Me.cmbSymbolIconMonday.Items.Add(str)
				Me.cmbSymbolIconTuesday.Items.Add(str)
				Me.cmbSymbolIconWednesday.Items.Add(str)
			Next

			' The chart's current value is turned into its enum name, FindString locates the item
			' beginning with that name, ignoring case, and that item is selected. If nothing
			' matches, FindString returns -1 and Items.Item(-1) throws, which is why the lists are
			' filled above before any lookup.
			Me.cmbDrawStyleMonday.SelectedItem = _
			  Me.cmbDrawStyleMonday.Items.Item( _
				Me.cmbDrawStyleMonday.FindString( _
				  System.Enum.GetName( _
					GetType(Infragistics.UltraChart.Shared.Styles.LineDrawStyle), _
					Me.ultraChart1.LineChart.LineAppearances(0).LineStyle.DrawStyle), 0))

			Me.cmbEndStyleMonday.SelectedItem = _
			  Me.cmbEndStyleMonday.Items.Item( _
				Me.cmbEndStyleMonday.FindString( _
				  System.Enum.GetName( _
					GetType(Infragistics.UltraChart.Shared.Styles.LineCapStyle), _
					Me.ultraChart1.LineChart.LineAppearances(0).LineStyle.EndStyle), 0))

			Me.cmbStartStyleMonday.SelectedItem = _
			  Me.cmbStartStyleMonday.Items.Item( _
				Me.cmbStartStyleMonday.FindString( _
				  System.Enum.GetName( _
					GetType(Infragistics.UltraChart.Shared.Styles.LineCapStyle), _
					Me.ultraChart1.LineChart.LineAppearances(0).LineStyle.StartStyle), 0))

			' MidPointAnchors is a Boolean; implicit conversion turns it into the string True or
			' False for FindString, so this combo has to hold those texts, and its handler reads
			' them back with Boolean.Parse.
			Me.cmbMidPointAnchorsMonday.SelectedItem = _
			  Me.cmbMidPointAnchorsMonday.Items.Item( _
				Me.cmbMidPointAnchorsMonday.FindString( _
				  Me.ultraChart1.LineChart.LineAppearances(0).LineStyle.MidPointAnchors, 0))

			' Setting NumericUpDown.Value throws ArgumentOutOfRangeException if the chart's
			' thickness lies outside the spinner's Minimum and Maximum.
			Me.numThicknessMonday.Value = Me.ultraChart1.LineChart.LineAppearances(0).Thickness

			Me.cmbSymbolIconMonday.SelectedItem = _
				Me.cmbSymbolIconMonday.Items.Item( _
				  Me.cmbSymbolIconMonday.FindString( _
					System.Enum.GetName( _
					  GetType(Infragistics.UltraChart.Shared.Styles.SymbolIcon), _
					  Me.ultraChart1.LineChart.LineAppearances(0).IconAppearance.Icon), 0))

			' Tuesday repeats the Monday steps against LineAppearances(1).
			Me.cmbDrawStyleTuesday.SelectedItem = _
				Me.cmbDrawStyleTuesday.Items.Item( _
				  Me.cmbDrawStyleTuesday.FindString( _
					System.Enum.GetName( _
					  GetType(Infragistics.UltraChart.Shared.Styles.LineDrawStyle), _
					  Me.ultraChart1.LineChart.LineAppearances(1).LineStyle.DrawStyle), 0))

			Me.cmbEndStyleTuesday.SelectedItem = _
			  Me.cmbEndStyleTuesday.Items.Item( _
				Me.cmbEndStyleTuesday.FindString( _
				  System.Enum.GetName( _
					GetType(Infragistics.UltraChart.Shared.Styles.LineCapStyle), _
					Me.ultraChart1.LineChart.LineAppearances(1).LineStyle.EndStyle), 0))

			Me.cmbStartStyleTuesday.SelectedItem = _
			  Me.cmbStartStyleTuesday.Items.Item( _
				Me.cmbStartStyleTuesday.FindString( _
				  System.Enum.GetName( _
					GetType(Infragistics.UltraChart.Shared.Styles.LineCapStyle), _
					Me.ultraChart1.LineChart.LineAppearances(1).LineStyle.StartStyle), 0))

			Me.cmbMidPointAnchorsTuesday.SelectedItem = _
			  Me.cmbMidPointAnchorsTuesday.Items.Item( _
				Me.cmbMidPointAnchorsTuesday.FindString( _
				  Me.ultraChart1.LineChart.LineAppearances(1).LineStyle.MidPointAnchors, 0))

			Me.numThicknessTuesday.Value = Me.ultraChart1.LineChart.LineAppearances(1).Thickness

			Me.cmbSymbolIconTuesday.SelectedItem = _
			  Me.cmbSymbolIconTuesday.Items.Item( _
				Me.cmbSymbolIconTuesday.FindString( _
				  System.Enum.GetName( _
					GetType(Infragistics.UltraChart.Shared.Styles.SymbolIcon), _
					Me.ultraChart1.LineChart.LineAppearances(1).IconAppearance.Icon), 0))

			' Wednesday does the same against LineAppearances(2), which needs a third appearance
			' on the chart.
			Me.cmbDrawStyleWednesday.SelectedItem = _
			  Me.cmbDrawStyleWednesday.Items.Item( _
				Me.cmbDrawStyleWednesday.FindString( _
				  System.Enum.GetName( _
					GetType(Infragistics.UltraChart.Shared.Styles.LineDrawStyle), _
					Me.ultraChart1.LineChart.LineAppearances(2).LineStyle.DrawStyle), 0))

			Me.cmbEndStyleWednesday.SelectedItem = _
			  Me.cmbEndStyleWednesday.Items.Item( _
				Me.cmbEndStyleWednesday.FindString( _
				  System.Enum.GetName( _
					GetType(Infragistics.UltraChart.Shared.Styles.LineCapStyle), _
					Me.ultraChart1.LineChart.LineAppearances(2).LineStyle.EndStyle), 0))

			Me.cmbStartStyleWednesday.SelectedItem = _
			  Me.cmbStartStyleWednesday.Items.Item( _
				Me.cmbStartStyleWednesday.FindString( _
				  System.Enum.GetName( _
					GetType(Infragistics.UltraChart.Shared.Styles.LineCapStyle), _
					Me.ultraChart1.LineChart.LineAppearances(2).LineStyle.StartStyle), 0))

			Me.cmbMidPointAnchorsWednesday.SelectedItem = _
			  Me.cmbMidPointAnchorsWednesday.Items.Item( _
				Me.cmbMidPointAnchorsWednesday.FindString( _
				  Me.ultraChart1.LineChart.LineAppearances(2).LineStyle.MidPointAnchors, 0))

			Me.numThicknessWednesday.Value = Me.ultraChart1.LineChart.LineAppearances(2).Thickness

			Me.cmbSymbolIconWednesday.SelectedItem = _
			  Me.cmbSymbolIconWednesday.Items.Item( _
				Me.cmbSymbolIconWednesday.FindString( _
				  System.Enum.GetName( _
					GetType(Infragistics.UltraChart.Shared.Styles.SymbolIcon), _
					Me.ultraChart1.LineChart.LineAppearances(2).IconAppearance.Icon), 0))


			' Image.FromFile throws FileNotFoundException when the file is missing under
			' Config.ImagePath, and it keeps the file open for as long as the image lives. Since
			' this runs last, the controls are already set if it fails.
			Me.ultraChart1.BackgroundImage = System.Drawing.Image.FromFile( _
			  Config.ImagePath & "/chart_gray_bg.jpg")

		End Sub

		''' <summary>
		''' Enum.Parse returns Object, and the assignment relies on implicit conversion to
		''' LineDrawStyle. The items are the names added in Load, so the parse finds a member.
		''' </summary>
		Private Sub cmbDrawStyleMonday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbDrawStyleMonday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(0).LineStyle.DrawStyle = System.Enum.Parse( _
			  GetType(Infragistics.UltraChart.Shared.Styles.LineDrawStyle), _
			  Me.cmbDrawStyleMonday.SelectedItem.ToString())

			' InvalidateLayers makes the chart rebuild its drawing so the new draw style is shown.
			Me.ultraChart1.InvalidateLayers()

		End Sub 'cmbDrawStyleMonday_SelectedIndexChanged

		''' <summary>
		''' Parses the chosen item text back into a LineCapStyle and applies it to the end of the
		''' Monday line.
		''' </summary>
		Private Sub cmbEndStyleMonday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbEndStyleMonday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(0).LineStyle.EndStyle = System.Enum.Parse( _
			  GetType(Infragistics.UltraChart.Shared.Styles.LineCapStyle), _
			  Me.cmbEndStyleMonday.SelectedItem.ToString())

		End Sub 'cmbEndStyleMonday_SelectedIndexChanged

		Private Sub cmbStartStyleMonday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbStartStyleMonday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(0).LineStyle.StartStyle = System.Enum.Parse( _
			  GetType(Infragistics.UltraChart.Shared.Styles.LineCapStyle), _
			  Me.cmbStartStyleMonday.SelectedItem.ToString())

		End Sub 'cmbStartStyleMonday_SelectedIndexChanged

		''' <summary>
		''' Reads Text rather than SelectedItem. Boolean.Parse accepts True or False in any letter
		''' case, with surrounding white space, and throws FormatException for any other text.
		''' </summary>
		Private Sub cmbMidPointAnchorsMonday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbMidPointAnchorsMonday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(0).LineStyle.MidPointAnchors = Boolean.Parse(Me.cmbMidPointAnchorsMonday.Text)

		End Sub 'cmbMidPointAnchorsMonday_SelectedIndexChanged

		''' <summary>
		''' Value is a Decimal and is converted implicitly to the type of Thickness. ValueChanged
		''' fires only when the value really changes, so Load assigning an equal thickness does not
		''' run this.
		''' </summary>
		Private Sub numThicknessMonday_ValueChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles numThicknessMonday.ValueChanged

			Me.ultraChart1.LineChart.LineAppearances(0).Thickness = Me.numThicknessMonday.Value

		End Sub 'numThicknessMonday_ValueChanged

		''' <summary>
		''' Same pattern as the draw-style handler: parse the SymbolIcon name, store it on the
		''' Monday line, then redraw the layers.
		''' </summary>
		Private Sub cmbSymbolIconMonday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbSymbolIconMonday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(0).IconAppearance.Icon = System.Enum.Parse( _
			  GetType(Infragistics.UltraChart.Shared.Styles.SymbolIcon), _
			  Me.cmbSymbolIconMonday.SelectedItem.ToString())

			Me.ultraChart1.InvalidateLayers()

		End Sub 'cmbSymbolIconMonday_SelectedIndexChanged

		''' <summary>
		''' The Tuesday handlers mirror Monday's, each writing to LineAppearances(1); Monday,
		''' Tuesday and Wednesday map to indices 0, 1 and 2 in that order.
		''' </summary>
		Private Sub cmbDrawStyleTuesday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbDrawStyleTuesday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(1).LineStyle.DrawStyle = System.Enum.Parse( _
			  GetType(Infragistics.UltraChart.Shared.Styles.LineDrawStyle), _
			  Me.cmbDrawStyleTuesday.SelectedItem.ToString())

			Me.ultraChart1.InvalidateLayers()

		End Sub 'cmbDrawStyleTuesday_SelectedIndexChanged

		Private Sub cmbEndStyleTuesday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbEndStyleTuesday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(1).LineStyle.EndStyle = System.Enum.Parse( _
			  GetType(Infragistics.UltraChart.Shared.Styles.LineCapStyle), _
			  Me.cmbEndStyleTuesday.SelectedItem.ToString())

		End Sub 'cmbEndStyleTuesday_SelectedIndexChanged

		Private Sub cmbStartStyleTuesday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbStartStyleTuesday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(1).LineStyle.StartStyle = System.Enum.Parse( _
			  GetType(Infragistics.UltraChart.Shared.Styles.LineCapStyle), _
			  Me.cmbStartStyleTuesday.SelectedItem.ToString())

		End Sub 'cmbStartStyleTuesday_SelectedIndexChanged

		''' <summary>
		''' Same Boolean.Parse rule as Monday: the combo text must read True or False.
		''' </summary>
		Private Sub cmbMidPointAnchorsTuesday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbMidPointAnchorsTuesday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(1).LineStyle.MidPointAnchors = Boolean.Parse(Me.cmbMidPointAnchorsTuesday.Text)

		End Sub 'cmbMidPointAnchorsTuesday_SelectedIndexChanged

		''' <summary>
		''' Same implicit Decimal conversion as the Monday spinner, applied to the second line.
		''' </summary>
		Private Sub numThicknessTuesday_ValueChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles numThicknessTuesday.ValueChanged

			Me.ultraChart1.LineChart.LineAppearances(1).Thickness = Me.numThicknessTuesday.Value

		End Sub 'numThicknessTuesday_ValueChanged

		Private Sub cmbSymbolIconTuesday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbSymbolIconTuesday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(1).IconAppearance.Icon = System.Enum.Parse( _
			  GetType(Infragistics.UltraChart.Shared.Styles.SymbolIcon), _
			  Me.cmbSymbolIconTuesday.SelectedItem.ToString())

			Me.ultraChart1.InvalidateLayers()

		End Sub 'cmbSymbolIconTuesday_SelectedIndexChanged

		''' <summary>
		''' The Wednesday handlers write to LineAppearances(2) and otherwise match the Monday ones.
		''' </summary>
		Private Sub cmbDrawStyleWednesday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbDrawStyleWednesday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(2).LineStyle.DrawStyle = System.Enum.Parse( _
			  GetType(Infragistics.UltraChart.Shared.Styles.LineDrawStyle), _
			  Me.cmbDrawStyleWednesday.SelectedItem.ToString())

			Me.ultraChart1.InvalidateLayers()

		End Sub 'cmbDrawStyleWednesday_SelectedIndexChanged

		Private Sub cmbEndStyleWednesday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbEndStyleWednesday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(2).LineStyle.EndStyle = System.Enum.Parse( _
			  GetType(Infragistics.UltraChart.Shared.Styles.LineCapStyle), _
			  Me.cmbEndStyleWednesday.SelectedItem.ToString())

		End Sub 'cmbEndStyleWednesday_SelectedIndexChanged

		Private Sub cmbStartStyleWednesday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbStartStyleWednesday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(2).LineStyle.StartStyle = System.Enum.Parse( _
			  GetType(Infragistics.UltraChart.Shared.Styles.LineCapStyle), _
			  Me.cmbStartStyleWednesday.SelectedItem.ToString())

		End Sub 'cmbStartStyleWednesday_SelectedIndexChanged

		''' <summary>
		''' Again the combo text must parse as True or False, or Boolean.Parse throws.
		''' </summary>
		Private Sub cmbMidPointAnchorsWednesday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbMidPointAnchorsWednesday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(2).LineStyle.MidPointAnchors = Boolean.Parse(Me.cmbMidPointAnchorsWednesday.Text)

		End Sub 'cmbMidPointAnchorsWednesday_SelectedIndexChanged

		Private Sub numThicknessWednesday_ValueChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles numThicknessWednesday.ValueChanged

			Me.ultraChart1.LineChart.LineAppearances(2).Thickness = Me.numThicknessWednesday.Value

		End Sub 'numThicknessWednesday_ValueChanged

		Private Sub cmbSymbolIconWednesday_SelectedIndexChanged( _
		  ByVal sender As System.Object, _
		  ByVal e As System.EventArgs) Handles cmbSymbolIconWednesday.SelectedIndexChanged

			Me.ultraChart1.LineChart.LineAppearances(2).IconAppearance.Icon = System.Enum.Parse( _
			  GetType(Infragistics.UltraChart.Shared.Styles.SymbolIcon), _
			  Me.cmbSymbolIconWednesday.SelectedItem.ToString())
			' Redraws the chart so the new Wednesday symbol is shown.
			Me.ultraChart1.InvalidateLayers()

		End Sub 'cmbSymbolIconWednesday_SelectedIndexChanged


	End Class
End Namespace
