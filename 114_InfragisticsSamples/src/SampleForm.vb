' A form that shows a category chart of energy-use data and lets the user pick which marker types
' it draws from a checked combo box of every MarkerType value. Load binds the chart and the combo
' box, then attaches a check-state handler. That handler keeps Unset, None and Automatic exclusive
' of each other and of the specific markers. The selection-changed handler then copies whatever
' ends up checked into the chart's MarkerTypes. The recursionFlag field is shared state that stops
' the check-state handler from reacting to its own changes.
Partial Public Class SampleForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Set while the check-state handler runs, because the check states it changes raise
	''' CheckStateChanged again.
	''' </summary>
	Private recursionFlag As Boolean = False

	''' <summary>
	''' Creates and initializes this form.
	''' </summary>
	Public Sub New()

		' The theme stream may be Nothing, and then no style library is loaded; loading happens
		' before InitializeComponent creates the controls.
		Using theme As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

			If theme IsNot Nothing Then
				Infragistics.Win.AppStyling.StyleManager.Load(theme)
			End If
		End Using

		'Should be first call to initialize this form. 
		InitializeComponent()

		'Now custom initialization of this sample.
		InitializeForm()

	End Sub

	''' <summary>
	''' Initializes the form with all the appropriate settings (specific to this sample).
	''' </summary>
	Public Sub InitializeForm()

		'Set main title of this sample.
		UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

		System.Windows.Forms.FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

		'Sets all the required metadata.
		'Description of the sample.
		sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
		sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer

		'Set the File path for the C# and VB.NET viewers
		sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
		sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

	End Sub

    Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.UltraCategoryChart1.DataSource = New EnergyUse()

        ' The list holds every MarkerType value, and setting Text to "Automatic" chooses the
        ' starting item.
        Me.cboMarkerType.DataSource = System.Enum.GetValues(GetType(Infragistics.Win.DataVisualization.MarkerType))
        Me.cboMarkerType.Text = "Automatic"

        ' The handler is attached only after DataSource is set.
        AddHandler CType(Me.cboMarkerType.ValueList, Infragistics.Win.ICheckedItemList).CheckStateChanged, AddressOf Me.CheckedItemList_CheckStateChanged


    End Sub

    Private Sub CheckedItemList_CheckStateChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.EditorCheckedListSettings.CheckStateChangedEventArgs)
        If recursionFlag Then Return


        Try


            Me.recursionFlag = True

            Dim vl As Infragistics.Win.BindableValueList = CType(sender, Infragistics.Win.BindableValueList)
            Dim vi As Infragistics.Win.ValueListItem = CType(e.Item, Infragistics.Win.ValueListItem)

            ' Returning here still runs the Finally block, so the flag is cleared.
            If vi Is Nothing Then Return

            If vi.CheckState <> CheckState.Checked Then

                ' At least one item stays checked; unchecking the only checked item, say Circle,
                ' checks Unset instead.
                If Me.cboMarkerType.CheckedItems.Count = 0 Then

                    vl.FindByDataValue(DirectCast(Infragistics.Win.DataVisualization.MarkerType.Unset, Object)).CheckState = CheckState.Checked
                End If
                Return
            End If

            ' Checking Unset, None or Automatic clears every check and leaves only that item
            ' checked. Checking a specific marker unchecks just those three, so for example Circle
            ' and Square can stay checked together.
            Select Case CType(vi.DataValue, Infragistics.Win.DataVisualization.MarkerType)
                Case Infragistics.Win.DataVisualization.MarkerType.Unset, _
                    Infragistics.Win.DataVisualization.MarkerType.None, _
                    Infragistics.Win.DataVisualization.MarkerType.Automatic
                    vl.SetCheckState(CheckState.Unchecked)
                    vi.CheckState = CheckState.Checked
                Case Else


                    vl.FindByDataValue(DirectCast(Infragistics.Win.DataVisualization.MarkerType.Unset, Object)).CheckState = CheckState.Unchecked
                    vl.FindByDataValue(DirectCast(Infragistics.Win.DataVisualization.MarkerType.None, Object)).CheckState = CheckState.Unchecked
                    vl.FindByDataValue(DirectCast(Infragistics.Win.DataVisualization.MarkerType.Automatic, Object)).CheckState = CheckState.Unchecked

            End Select

        Finally
            ' Clearing the flag in Finally means an early Return or an exception cannot leave the
            ' handler disabled.
            Me.recursionFlag = False
        End Try
    End Sub

    Private Sub cboMarkerType_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMarkerType.SelectionChanged


        ' The chart's list is rebuilt from scratch each time, so it matches exactly the items
        ' checked, in the combo box's order.
        Me.UltraCategoryChart1.MarkerTypes.Clear()
        For Each vi As Infragistics.Win.ValueListItem In Me.cboMarkerType.CheckedItems
            Me.UltraCategoryChart1.MarkerTypes.Add(CType(vi.DataValue, Infragistics.Win.DataVisualization.MarkerType))
        Next


    End Sub
End Class
