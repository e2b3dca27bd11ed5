' Demonstrates spin-button acceleration on three editors: a calendar combo, a numeric editor and a
' combo editor that gets a custom horizontal spin button. The load handler creates the item list,
' then InitializeForm applies the starting threshold and acceleration settings and calls
' SpinButtonForComboEditor to bind the combo editor and attach its button. The option set and
' threshold editor later push changes into the calendar and numeric editors straight away. The
' combo editor's button takes these values only when it is clicked, and Next or Previous then pick
' the item to show, wrapping at either end of the list.
Imports Infragistics.Extension
Imports Infragistics.Extension.Models
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Public Partial Class SpinButtonAcceleration

#Region "Members"

    ''' <summary>
    ''' Holds the combo editor's items in bound order, so a position found here maps to the
    ''' neighbouring item.
    ''' </summary>
    Private _vList As List(Of ValueListItem)
    Private _vItem As ValueListItem
    ''' <summary>
    ''' True when option index 0 (Enable) is checked.
    ''' </summary>
    Private _selectedOption As Boolean
    Private _spinButton As SpinEditorButton
    ''' <summary>
    ''' Last threshold read from numThreshold; the combo editor's button copies it on each click.
    ''' </summary>
    Private _spinThreshold As Integer

#End Region 'Members

#Region "Constructors"

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region 'Constructors

#Region "Methods"

    Private Sub Form1Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using theme = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If Not theme Is Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(theme)
            End If
        End Using

        _vItem = New ValueListItem()
        _vList = New List(Of ValueListItem)()
        ' Must run before InitializeForm, because SpinButtonForComboEditor adds to _vList.
        _selectedOption = osSpinButtonAcceleration.CheckedIndex = 0

        InitializeForm()
    End Sub

    Private Sub numThreshold_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numThreshold.ValueChanged
        ' The calendar and numeric editors get the new threshold here, but the combo editor's
        ' button only gets it on its next click.
        _spinThreshold = CInt(numThreshold.Value)

        ultraCalendarCombo1.SpinButtonsVisible = True
        ultraCalendarCombo1.SpinButtonIntervalSettings.AccelerationEnabled = True
        ultraCalendarCombo1.SpinButtonIntervalSettings.AccelerationThreshold = _spinThreshold

        ultraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        ultraNumericEditor1.SpinButtonIntervalSettings.AccelerationEnabled = True
        ultraNumericEditor1.SpinButtonIntervalSettings.AccelerationThreshold = _spinThreshold
    End Sub

    Private Sub spinButton_SpinButtonClick(sender As Object, e As SpinButtonClickEventArgs) Handles ultraComboEditor1.EditorSpinButtonClick
        ' Copies the current option and threshold onto the button on every click, since the other
        ' handlers never update it.
        _spinButton.AccelerationEnabled = _selectedOption
        _spinButton.AccelerationThreshold = _spinThreshold
        Select Case e.ButtonType
            Case SpinButtonItem.NextItem
                _vItem = [Next](ultraComboEditor1.SelectedItem)
            Case SpinButtonItem.PreviousItem
                _vItem = Previous(ultraComboEditor1.SelectedItem)
            Case Else
        End Select

        ultraComboEditor1.SelectedItem = _vItem
    End Sub

    ''' <summary>
    ''' Index 0 means Enable. When acceleration is off, the threshold group box is disabled because
    ''' the threshold no longer applies.
    ''' </summary>
    Private Sub osSpinButtonAcceleration_ValueChanged(sender As Object, e As EventArgs) Handles osSpinButtonAcceleration.ValueChanged
        _selectedOption = osSpinButtonAcceleration.CheckedIndex = 0

        ultraCalendarCombo1.SpinButtonIntervalSettings.AccelerationEnabled = _selectedOption

        ultraNumericEditor1.SpinButtonIntervalSettings.AccelerationEnabled = _selectedOption

        gbxAccelerationThreshold.Enabled = osSpinButtonAcceleration.CheckedIndex = 0
    End Sub

    ''' <summary>
    ''' Initializes the form.
    ''' </summary>
    Public Sub InitializeForm()

        'Fill the controls with resource string values
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)
        sampleInfo.SampleDescription = My.Resources.SampleDescription
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.SampleTitle

        gbxAccelerationThreshold.Font = New System.Drawing.Font("Microsoft Sans Serif", 10)
        gbxSpinButtonAcceleration.Font = New System.Drawing.Font("Microsoft Sans Serif", 10)
        gbxSpinEditor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10)
        gbxComboEditor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10)

        osSpinButtonAcceleration.CheckedIndex = 0
        osSpinButtonAcceleration.Items(0).DisplayText = My.Resources.Enable
        osSpinButtonAcceleration.Items(1).DisplayText = My.Resources.Disable

        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        ' Reads the designer's starting value so all three editors begin with the same threshold.
        _spinThreshold = CInt(numThreshold.Value)

        ultraCalendarCombo1.SpinButtonsVisible = True
        ultraCalendarCombo1.SpinButtonIntervalSettings.AccelerationEnabled = True
        ultraCalendarCombo1.SpinButtonIntervalSettings.AccelerationThreshold = _spinThreshold

        ultraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        ultraNumericEditor1.SpinButtonIntervalSettings.AccelerationEnabled = True
        ultraNumericEditor1.SpinButtonIntervalSettings.AccelerationThreshold = _spinThreshold
        SpinButtonForComboEditor()
    End Sub

    Public Sub SpinButtonForComboEditor()
        ultraComboEditor1.DataSource = New CarsDataSample()
        ultraComboEditor1.SelectedIndex = 0

        ' Snapshots the items as they stand after binding. A second call would append them again
        ' and add a second button.
        For Each item As ValueListItem In ultraComboEditor1.Items
            _vList.Add(item)
        Next item

        _spinButton = New SpinEditorButton() With { _
    .Key = "spinButton", _
   .AccelerationEnabled = osSpinButtonAcceleration.CheckedIndex = 0, _
   .SpinButtonType = Infragistics.Win.SpinButtonTypes.Horizontal, _
   .AccelerationThreshold = CInt(numThreshold.Value) _
        }

        ultraComboEditor1.ButtonsRight.Add(_spinButton)
    End Sub

    Public Function [Next](ByVal current As ValueListItem) As ValueListItem
        Dim returnValue As ValueListItem
        ' IndexOf returns -1 when current is not in the list, so the first branch then returns
        ' item 0.
        Dim nextIndex As Integer = _vList.IndexOf(current)
        ' With 3 items, index 2 is not below 2, so the next branch wraps around to item 0.
        If nextIndex < _vList.Count - 1 Then
            returnValue = _vList(nextIndex + 1)
        ElseIf nextIndex >= _vList.Count - 1 Then
            returnValue = _vList(0)
        Else
            returnValue = current
        End If
        Return returnValue
    End Function

    Public Function Previous(ByVal current As ValueListItem) As ValueListItem
        Dim returnValue As ValueListItem
        ' With 3 items, index 0, or -1 for an item not in the list, falls to the next branch and
        ' returns item 2.
        Dim prevIndex As Integer = _vList.IndexOf(current)
        If prevIndex > 0 Then
            returnValue = _vList(prevIndex - 1)
        ElseIf prevIndex <= 0 Then
            ' With an empty list, Count - 1 is -1, so this indexer throws.
            returnValue = _vList(_vList.Count - 1)
        Else
            returnValue = current
        End If

        Return returnValue
    End Function

#End Region 'Methods

End Class
