' Wires up a demo form of Infragistics editor controls so that each one's editor buttons
' (drop-downs, spin buttons, state buttons and keyed plain buttons) do something concrete, such as
' clipboard actions, stepping values, resetting to zero or picking a value from a hosted calendar,
' calculator or folder tree. Form load applies a style library, hooks hover handlers on every
' editor-button control to report the button type in the status bar, and builds the folder tree
' used as a drop-down. The date editor and the folder tree each use a form-level flag, set in one
' event and read in a later one, to decide whether closing the drop-down should commit a value.
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinEditors.UltraWinCalc

Public Class MainDialog

    ''' <summary>
    ''' Set when the month view's selected range changes after the date drop-down opens; the
    ''' mouse-up and close-up handlers read it to decide whether to close and whether to write the
    ''' picked date back to the editor.
    ''' </summary>
    Private wasDateSelected As Boolean = False
    ''' <summary>
    ''' Set by the folder tree's MouseDown only when a left press lands inside a node's client area;
    ''' MouseUp commits and closes only when it is true, so clicks on expansion indicators or empty
    ''' space keep the drop-down open.
    ''' </summary>
    Private isMouseDownInNodeArea As Boolean = False

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for the message loop, clipboard and
    ''' drag-drop calls used by the editors.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        Application.Run(New MainDialog())
    End Sub

    Public Sub New()
        InitializeComponent()
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.ControlBox = True
        ' The form ends up as a fixed-size dialog, because the later assignments leave the
        ' maximize and minimize boxes off while the control box stays on.
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
    End Sub

    Private Sub ultraTextEditor1_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ultraTextEditor1.EditorButtonClick
        Dim et As EditorWithText = DirectCast(e.Button.Editor, EditorWithText)
        If et IsNot Nothing AndAlso et.TextBox IsNot Nothing Then
            ' Only the four keyed buttons act on the editor's embedded TextBox; a button with any
            ' other key falls through and does nothing.
            Select Case DirectCast(e.Button, KeyedSubObjectBase).Key
                Case "Cut"
                    et.TextBox.Cut()
                    Exit Select
                Case "Copy"
                    et.TextBox.Copy()
                    Exit Select
                Case "Paste"
                    et.TextBox.Paste()
                    Exit Select
                Case "Undo"
                    et.TextBox.Undo()
                    Exit Select
            End Select
        End If
    End Sub

    Private Sub ultraCalculatorDropDown1_EditorSpinButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs) Handles ultraCalculatorDropDown1.EditorSpinButtonClick
        Dim et As CalcDropDownEditor = DirectCast(e.Button.Editor, CalcDropDownEditor)

        If Not et Is Nothing Then
            ' Text that the editor does not consider valid is left alone rather than being
            ' stepped.
            If Not CType(et, EditorWithText).IsValid Then
                Return
            End If

            Dim dec As Decimal = 0
            Try
                ' Conversion failure, for example on a DBNull value, leaves nothing to step, so
                ' the handler returns before changing the value.
                dec = Convert.ToDecimal(et.Value)
            Catch

                'No value, no spinning.
                Return
            End Try

            ' Each spin click moves the value by exactly one, e.g. 12.5 becomes 11.5 on Previous
            ' or 13.5 on Next.
            Select Case e.ButtonType
                Case SpinButtonItem.Previous
                    dec -= 1
                Case SpinButtonItem.[Next]
                    dec += 1
            End Select

            et.Value = dec


            ' Selecting all the text after a spin or reset lets the user type over the new value
            ' at once.
            If Not CType(et, EditorWithText).TextBox Is Nothing Then
                CType(et, EditorWithText).TextBox.SelectAll()
            End If
        End If

    End Sub

    Private Sub ultraCalculatorDropDown1_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ultraCalculatorDropDown1.EditorButtonClick
        Dim et As CalcDropDownEditor = DirectCast(e.Button.Editor, CalcDropDownEditor)

        If Not et Is Nothing Then
            ' Any plain button click on the calculator drop-down resets its value to 0.
            et.Value = 0
        End If

        If Not CType(et, EditorWithText).TextBox Is Nothing Then
            CType(et, EditorWithText).TextBox.SelectAll()
        End If

    End Sub

    Private Sub ultraFontNameEditor1_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ultraFontNameEditor1.EditorButtonClick
        Dim sb As StateEditorButton = DirectCast(e.Button, StateEditorButton)
        Dim fne As FontNameEditor = DirectCast(e.Button.Editor, FontNameEditor)

        If Not fne Is Nothing AndAlso Not sb Is Nothing Then
            ' The state button's checked state is copied straight into ShowFontNamesInFont, so
            ' each toggle switches between rendering the font names in their own fonts and in the
            ' default font.
            fne.ShowFontNamesInFont = sb.Checked
        End If
    End Sub

    Private Sub ultraFontNameEditor1_EditorSpinButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs) Handles ultraFontNameEditor1.EditorSpinButtonClick
        Dim fne As FontNameEditor = DirectCast(e.Button.Editor, FontNameEditor)

        If Not fne Is Nothing Then
            Dim index As Integer = fne.ValueList.SelectedItemIndex

            Select Case e.ButtonType
                Case SpinButtonItem.Previous
                    index -= 1
                Case SpinButtonItem.[Next]
                    index += 1
            End Select

            ' Out-of-range indexes are ignored: Previous on item 0 gives -1 and Next on the last
            ' item gives ItemCount, and both leave the selection unchanged; if SelectedItemIndex
            ' is -1, Next selects item 0.
            If index >= 0 AndAlso index < fne.ValueList.ItemCount Then
                fne.ValueList.SelectedItemIndex = index
            End If

        End If

    End Sub

    Private Sub ultraCalculator1_AfterButtonClicked(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.UltraWinCalc.CalculatorButtonEventArgs) Handles ultraCalculator1.AfterButtonClicked
        ' Only the "=" key commits: the calculator's displayed result is written to the editor
        ' whose drop-down button hosts it, found through FromControl, and the drop-down is closed.
        If e.Button.Key = "=" Then
            Dim b As DropDownEditorButton = DropDownEditorButton.FromControl(DirectCast(sender, Control))
            If b IsNot Nothing Then
                Dim c As UltraCalculator = DirectCast(sender, UltraCalculator)
                If c IsNot Nothing Then
                    b.Editor.Value = c.DisplayValue
                End If
                b.CloseUp()
            End If
        End If
    End Sub

    Private Sub ultraCurrencyEditor1_BeforeEditorButtonDropDown(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.BeforeEditorButtonDropDownEventArgs) Handles ultraCurrencyEditor1.BeforeEditorButtonDropDown
        Dim dropButton As DropDownEditorButton = DirectCast(e.Button, DropDownEditorButton)
        Dim calculator As UltraCalculator = Nothing

        If dropButton IsNot Nothing Then
            ' The calculator is seeded with the editor's current value each time before it opens,
            ' so calculation starts from what is already in the currency field.
            calculator = DirectCast(dropButton.Control, UltraCalculator)
        End If

        If calculator IsNot Nothing Then
            Dim editorValue As Object = dropButton.Editor.Value

            ' An empty editor value, Nothing or DBNull, seeds the calculator with "0" instead of
            ' calling ToString on it.
            If editorValue Is Nothing OrElse editorValue Is DBNull.Value Then
                calculator.Text = "0"
            Else
                calculator.Text = editorValue.ToString
            End If
        End If
    End Sub

    Private Sub ultraCurrencyEditor1_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ultraCurrencyEditor1.EditorButtonClick
        ' This handler does not check the button key, so any editor button click on the currency
        ' editor sets its value to 0.
        e.Button.Editor.Value = 0
    End Sub

    Private Sub ultraCurrencyEditor1_AfterEditorButtonCloseUp(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ultraCurrencyEditor1.AfterEditorButtonCloseUp
        Dim editorWithMask As EditorWithMask = DirectCast(e.Button.Editor, EditorWithMask)

        If editorWithMask IsNot Nothing Then
            ' After the calculator closes, all text is selected so the result can be overwritten
            ' immediately.
            editorWithMask.SelectAll()
        End If
    End Sub

    Private Sub ultraNumericEditor1_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ultraNumericEditor1.EditorButtonClick
        Dim buttonResult As Integer
        ' The button key picks the step: "Minus" gives -1, "Plus" gives 1, and any other key exits
        ' without touching the value.
        If DirectCast(e.Button, KeyedSubObjectBase).Key = "Minus" Then buttonResult = -1 _
        Else If DirectCast(e.Button, KeyedSubObjectBase).Key = "Plus" Then buttonResult = 1 _
        Else Return

        Dim numericValue As Decimal = 0
        ' If conversion throws, the exception is swallowed and the step is never added, so the
        ' value written below is 0.
        Try
            Dim t As Object = e.Button.Editor.Value
            numericValue = Convert.ToDecimal(e.Button.Editor.Value)
            numericValue = numericValue + buttonResult
        Catch ex As Exception
        End Try

        Dim maskedEditor As EditorWithMask = DirectCast(e.Button.Editor, EditorWithMask)
        ' Results below zero are raised to 0, e.g. a value of 0 with Minus would be -1 and is
        ' written as 0.
        If numericValue < 0 Then
            numericValue = 0
        End If
        e.Button.Editor.Value = numericValue

        If maskedEditor IsNot Nothing Then
            maskedEditor.SelectAll()
        End If
    End Sub

    Private Sub ultraMaskedEdit1_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ultraMaskedEdit1.EditorButtonClick
        Dim em As EditorWithMask = DirectCast(e.Button.Editor, EditorWithMask)
        If em IsNot Nothing Then
            ' Cut, Copy and Paste act on the masked editor itself, so the mask's handling of
            ' literals and prompt characters applies to the clipboard text.
            Select Case DirectCast(e.Button, KeyedSubObjectBase).Key
                Case "Cut"
                    em.Cut()
                    Exit Select
                Case "Copy"
                    em.Copy()
                    Exit Select
                Case "Paste"
                    em.Paste()
                    Exit Select
            End Select
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'Load the StyleLibrary.
        Dim style As New GetStyleLibrary
        ' The StyleManager loads whatever GetIsl returns, and the style is applied before the
        ' editors are hooked and the tree is built.
        Infragistics.Win.AppStyling.StyleManager.Load(style.GetIsl)

        'Recursively get all the editorButtonControl objects on the form.
        HookEditorControls(Me.Controls)

        'Setup an ExplorerTree to use as a dropdown control
        Dim explorerTree As New UltraExplorerTree()
        ' The tree stays hidden on the form until the FolderTree drop-down button shows it, and it
        ' is sized 200 by 250 here although its width is reset to the editor's width each time
        ' before it drops down.
        explorerTree.Visible = False
        explorerTree.Size = New System.Drawing.Size(200, 250)
        AddHandler explorerTree.MouseUp, AddressOf OnFolderTreeMouseUp
        AddHandler explorerTree.MouseDown, AddressOf OnFolderTreeMouseDown
        AddHandler explorerTree.KeyDown, AddressOf OnFolderTreeKeyDown

        'Add to this Form's Controls.
        Me.Controls.Add(explorerTree)

        'Connect the TreeView to the Editor
        CType(Me.ultraTextEditor3.ButtonsRight.Item("FolderTree"), DropDownEditorButton).Control = explorerTree
    End Sub

    ''' <summary>
    ''' Recursion only goes into containers that are not editor-button controls; an editor-button
    ''' control is hooked and its own child controls are not searched.
    ''' </summary>
    Private Sub HookEditorControls(ByVal controls As System.Windows.Forms.Control.ControlCollection)
        For Each ctl As Control In controls
            If TypeOf ctl Is EditorButtonControlBase Then
                Dim editorButtonControlBase As EditorButtonControlBase = DirectCast(ctl, EditorButtonControlBase)
                AddHandler editorButtonControlBase.MouseEnterElement, AddressOf onMouseEnterButtonElement
                AddHandler editorButtonControlBase.MouseLeaveElement, AddressOf onMouseLeaveButtonElement
            Else
                HookEditorControls(ctl.Controls)
            End If
        Next
    End Sub


    ''' <summary>
    ''' Show the type of the editor button under the mouse in the status bar
    ''' </summary>
    Private Sub onMouseEnterButtonElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs)
        ' GetContext walks from the hovered UI element to the EditorButtonBase it belongs to;
        ' elements with no button context leave the panel unchanged.
        Dim context As Type = GetType(EditorButtonBase)
        Dim editorButton As EditorButtonBase = DirectCast(e.Element.GetContext(context, False), EditorButtonBase)

        If editorButton IsNot Nothing Then
            ' The panel shows the runtime class name of the button, e.g. DropDownEditorButton or
            ' SpinEditorButton.
            Me.ultraStatusBar1.Panels("ButtonType").Text = editorButton.[GetType]().Name
        End If

    End Sub

    Private Sub onMouseLeaveButtonElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs)
        Dim context As Type = GetType(EditorButtonBase)
        Dim editorButton As EditorButtonBase = DirectCast(e.Element.GetContext(context, False), EditorButtonBase)

        If editorButton IsNot Nothing Then
            ' The panel is cleared only when the element being left belongs to an editor button.
            Me.ultraStatusBar1.Panels("ButtonType").Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Initialize the MonthViewMulti control based on the date given by the editor
    ''' </summary>
    Private Sub ultraDateTimeEditor1_BeforeEditorButtonDropDown(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.BeforeEditorButtonDropDownEventArgs) Handles ultraDateTimeEditor1.BeforeEditorButtonDropDown
        Dim calInfo As UltraCalendarInfo = Me.ultraMonthViewMulti1.CalendarInfo
        ' Clearing the old selection first means the selection made below is the only one the
        ' month view shows.
        calInfo.SelectedDateRanges.Clear()

        ' A null or DBNull editor value falls back to today's date as the active day.
        If Me.ultraDateTimeEditor1.Value IsNot Nothing AndAlso Not Convert.IsDBNull(Me.ultraDateTimeEditor1.Value) Then
            calInfo.ActiveDay = calInfo.GetDay(Me.ultraDateTimeEditor1.DateTime, True)
        Else

            calInfo.ActiveDay = calInfo.GetDay(System.DateTime.Today, True)
        End If

        calInfo.ActiveDay.Selected = True
        ' EnsureVisible scrolls the multi-month view so the month holding the active day is on
        ' screen.
        Me.ultraMonthViewMulti1.EnsureVisible(calInfo.ActiveDay.Month)
        ' The flag is reset only after the programmatic selection, so if that selection raises
        ' AfterSelectedDateRangeChange it is not counted as a user pick.
        wasDateSelected = False
    End Sub

    Private Sub ultraCalendarInfo1_AfterSelectedDateRangeChange(ByVal sender As Object, ByVal e As EventArgs) Handles ultraCalendarInfo1.AfterSelectedDateRangeChange
        wasDateSelected = True
    End Sub

    Private Sub ultraMonthViewMulti1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraMonthViewMulti1.MouseUp
        ' Mouse-up closes the drop-down only after a date selection changed, so clicks that only
        ' navigate between months keep the calendar open.
        If wasDateSelected Then
            Me.ultraDateTimeEditor1.CloseEditorButtonDropDowns()
        End If
    End Sub

    ''' <summary>
    ''' Apply the date selected in the MonthViewMulti control to the editor
    ''' </summary>
    Private Sub ultraDateTimeEditor1_AfterEditorButtonCloseUp(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ultraDateTimeEditor1.AfterEditorButtonCloseUp
        ' The date is written back only if the user changed the selection while the drop-down was
        ' open; closing without a pick keeps the editor's existing value.
        If TypeOf e.Button Is DropDownEditorButton AndAlso wasDateSelected Then
            ' The start date of the first selected range becomes the editor's value, so a
            ' multi-day drag keeps only its first day.
            e.Button.Editor.Value = Me.ultraCalendarInfo1.SelectedDateRanges(0).StartDate
        End If
    End Sub


    Private Sub ultraMonthViewMulti1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ultraMonthViewMulti1.KeyUp
        ' Enter closes the drop-down, and AfterEditorButtonCloseUp then decides whether to apply
        ' the selected date.
        If e.KeyData = Keys.Enter Then
            Me.ultraDateTimeEditor1.CloseEditorButtonDropDowns()
        End If
    End Sub

    Private Sub ultraDateTimeEditor1_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ultraDateTimeEditor1.EditorButtonClick
        Dim button As StateEditorButton = Nothing
        ' Clicks from buttons that are not state buttons fail the cast and are ignored.
        Try
            button = CType(e.Button, StateEditorButton)
        Catch ex As Exception
            Return
        End Try

        ' A checked null-value button clears the editor's value to Nothing; an unchecked one sets
        ' it to today's date.
        If button.Checked Then
            e.Button.Editor.Value = Nothing
        Else
            e.Button.Editor.Value = System.DateTime.Today
        End If
    End Sub


    Private Sub ultraDateTimeEditor1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraDateTimeEditor1.ValueChanged
        Dim currentValue As Object = Me.ultraDateTimeEditor1.Value
        ' The "NullValue" state button on the left is kept in step with the value: checked
        ' whenever the value is Nothing or DBNull, unchecked otherwise, and left as it is while
        ' the editor's text is invalid.
        Dim button As StateEditorButton = CType(CType(Me.ultraDateTimeEditor1, EditorButtonControlBase).ButtonsLeft("NullValue"), StateEditorButton)

        If button.Editor.IsValid Then
            If currentValue Is Nothing OrElse Convert.IsDBNull(currentValue) Then
                button.Checked = True
            Else
                button.Checked = False
            End If
        End If

    End Sub

    Private Sub ultraDateTimeEditor1_BeforeDropDown(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ultraDateTimeEditor1.BeforeDropDown
        ' Cancelling the editor's built-in drop-down and opening the "DropDownCalendar" button
        ' instead makes the drop-down key or arrow show the hosted multi-month calendar.
        e.Cancel = True

        'Instead of just showing the editor with it's normal dropdown
        Dim dropButton As DropDownEditorButton = CType(CType(Me.ultraDateTimeEditor1, EditorButtonControlBase).ButtonsRight("DropDownCalendar"), DropDownEditorButton)

        If Not dropButton Is Nothing Then

            'dropdown our calendar button dropdown
            dropButton.DropDown()

        End If
    End Sub

    Private Sub ultraTextEditor3_BeforeEditorButtonDropDown(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.BeforeEditorButtonDropDownEventArgs) Handles ultraTextEditor3.BeforeEditorButtonDropDown
        If DirectCast(e.Button, KeyedSubObjectBase).Key = "FolderTree" Then
            ' The tree's width is matched to the editor's width before each drop-down, while its
            ' height stays at what was set on load.
            DirectCast(e.Button, DropDownEditorButton).Control.Width = DirectCast(sender, Control).Width
            Dim tree As UltraExplorerTree = DirectCast(DirectCast(e.Button, DropDownEditorButton).Control, UltraExplorerTree)
            If tree IsNot Nothing Then
                ' Collapsing first and then selecting the folder named by the current edit text
                ' leaves only the path to that folder expanded.
                tree.CollapseAll()
                tree.SelectFolder(e.Button.Editor.CurrentEditText)
            End If
        End If
    End Sub

    Private Sub OnFolderTreeMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If isMouseDownInNodeArea Then
            Dim tree As UltraExplorerTree = DirectCast(sender, UltraExplorerTree)
            Dim button As DropDownEditorButton = DropDownEditorButton.FromControl(tree)

            If tree IsNot Nothing AndAlso button IsNot Nothing Then
                If tree.SelectedNodes.Count > 0 Then
                    ' The full path of the first selected node becomes the editor's value; with no
                    ' selection the drop-down still closes and the value is unchanged.
                    button.Editor.Value = tree.SelectedNodes(0).FullPath
                End If
                button.CloseUp()
            End If
        End If
    End Sub

    Private Sub OnFolderTreeMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The flag is cleared on every press so a previous press cannot leak into this one;
        ' non-left buttons and presses on expansion indicators leave it false.
        Me.isMouseDownInNodeArea = False
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim tree As UltraExplorerTree = DirectCast(sender, UltraExplorerTree)
            If tree IsNot Nothing Then
                ' Hit-testing the tree's UI element at the mouse position tells node clicks apart
                ' from expansion-indicator clicks and clicks on empty space.
                Dim element As UIElement = DirectCast(tree.UIElement, UIElement).ElementFromPoint(New Point(e.X, e.Y))
                If element IsNot Nothing Then
                    If TypeOf element Is ExpansionIndicatorUIElement Then
                        Return
                    End If
                    ' Any element inside a node's client area counts, such as the node text or its
                    ' image.
                    If element.GetAncestor(GetType(NodeClientAreaUIElement)) IsNot Nothing Then
                        Me.isMouseDownInNodeArea = True
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub OnFolderTreeKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter commits the same way a node click does, and marking the key handled stops the tree
        ' from processing it further.
        If e.KeyData = Keys.Enter Then
            Dim tree As UltraExplorerTree = DirectCast(sender, UltraExplorerTree)
            Dim button As DropDownEditorButton = DropDownEditorButton.FromControl(tree)

            If tree IsNot Nothing AndAlso button IsNot Nothing Then
                If tree.SelectedNodes.Count > 0 Then
                    button.Editor.Value = tree.SelectedNodes(0).FullPath
                End If
                button.CloseUp()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub ultraMaskedEdit2_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ultraMaskedEdit2.EditorButtonClick
        ' The editor's MinValue and MaxValue are read as integers; currentValue starts at min so
        ' text that is empty or fails to parse steps from the minimum.
        Dim min As Integer = CInt(ultraMaskedEdit2.MinValue)
        Dim max As Integer = CInt(ultraMaskedEdit2.MaxValue)
        Dim currentValue As Integer = min
        Dim maskedEdit As EditorWithMask = DirectCast(e.Button.Editor, EditorWithMask)
        Dim text As String

        Try
            ' Raw mode returns only the typed characters without mask literals or prompts, which
            ' is what Integer.Parse needs.
            text = maskedEdit.GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw)
            If Not Convert.IsDBNull(text) Then
                currentValue = Integer.Parse(text)
            End If
        Catch ex As Exception
        End Try

        ' Keys set or step the value: "First" and "Last" jump to min and max, "Next" and
        ' "Previous" move by 1, the page keys move by 10, and other keys leave it as parsed.
        Select Case DirectCast(e.Button, KeyedSubObjectBase).Key
            Case "First"
                currentValue = min
                Exit Select
            Case "Last"
                currentValue = max
                Exit Select
            Case "Next"
                currentValue += 1
                Exit Select
            Case "Previous"
                currentValue -= 1
                Exit Select
            Case "PreviousPage"
                currentValue -= 10
                Exit Select
            Case "NextPage"
                currentValue += 10
                Exit Select
            Case Else
        End Select

        ' The result is clamped to the fixed range 0 to 500, e.g. raw text 495 with "NextPage"
        ' gives 505 and is written as 500, and 5 with "PreviousPage" gives -5 and becomes 0.
        If currentValue < 0 Then
            currentValue = 0

        ElseIf currentValue > 500 Then
            currentValue = 500
        End If
        e.Button.Editor.Value = currentValue
    End Sub


    Private Sub chkThemedEditors_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkThemedEditors.CheckStateChanged
        ' The checkbox state is pushed to every editor-button control on the form, turning OS
        ' themes on or off for all of them together.
        InitUseOsThemes(Me.Controls, Me.chkThemedEditors.Checked)
    End Sub

    Private Sub InitUseOsThemes(ByVal controls As System.Windows.Forms.Control.ControlCollection, ByVal useOsThemes As Boolean)
        For Each ctl As Control In controls
            If TypeOf ctl Is EditorButtonControlBase Then
                Dim editorButtonControlBase As EditorButtonControlBase = DirectCast(ctl, EditorButtonControlBase)
                If useOsThemes Then
                    editorButtonControlBase.UseOsThemes = DefaultableBoolean.True
                Else
                    editorButtonControlBase.UseOsThemes = DefaultableBoolean.False
                End If
            Else
                InitUseOsThemes(ctl.Controls, useOsThemes)
            End If
        Next
    End Sub


    Private Sub ultraTextEditor3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ultraTextEditor3.KeyDown
        ' F4 or Alt+Down toggles the folder tree, since Back (8) Or Space (32) makes 40, the Down
        ' key code, and Alt is then added to it.
        If e.KeyData = Keys.F4 OrElse e.KeyData = (Keys.Back Or Keys.Space Or Keys.Alt) Then
            Dim ddBase As DropDownEditorButton = _
             DirectCast(Me.ultraTextEditor3.ButtonsRight("FolderTree"), DropDownEditorButton)
            If ddBase IsNot Nothing Then
                If ddBase.IsDroppedDown Then
                    ddBase.CloseUp()
                Else
                    ddBase.DropDown()
                End If

                ' The key is marked handled only when the FolderTree button exists and was
                ' toggled.
                e.Handled = True
            End If
        End If
    End Sub

End Class
