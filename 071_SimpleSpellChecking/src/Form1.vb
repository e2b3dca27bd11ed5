Option Explicit On

''' <summary>
''' Demonstrates spell checking of a RichTextBox, TextBox, UltraTextEditor and a grid cell editor,
''' with a shared context menu, a personal dictionary and automatic corrections.
''' </summary>
Public Class Form1

    ' set maximum number of suggestions we will display in list
    Const MaxSuggestionsInContextMenu As Integer = 5

    ' The last mouse-clicked error that occurred. It is
    ' useful to store this in a member variable for use in
    ' the context menu popup event.
    Private lastClickedError As Infragistics.Win.UltraWinSpellChecker.Error = Nothing

    ' store the last control that was clicked in this member variable
    Private lastClickedControl As Object = Nothing

    ' Hashtable where incorrectly spelled word is key and correction is value. 
    ' In your application, you should store these values in a file of some sort.
    Private autoCorrections As New Hashtable()

    ' store whether we are showing a non-modal dialog in this variable
    Private isNonModalDialogShowing As Boolean = False

    ' store the editor's textbox for UltraGrid. We need a member var so that
    ' we can remove handlers for it
    Private gridEditorTextBox As TextBox = Nothing

    ''' <summary>
    ''' Hashtable.Add throws on duplicate keys, so this must run only once. Form1_Load is the only
    ''' caller.
    ''' </summary>
    Private Sub InitializeAutoCorrections()

        ' This is mostly for purposes of this sample app. Ideally,
        ' you'd want to be able to populate this from whatever
        ' storage mechanism you use (XML, registry, etc.)


        autoCorrections.Add("acheive", "achieve")
        autoCorrections.Add("begining", "beginning")
        autoCorrections.Add("differant", "different")
        autoCorrections.Add("mroe", "more")
        autoCorrections.Add("ocur", "occur")
        ' A correction may contain spaces. Here one token is replaced by two words.
        autoCorrections.Add("saidthe", "said the")
        autoCorrections.Add("seance", "séance")
        autoCorrections.Add("writting", "writing")
        autoCorrections.Add("youve", "you've")

    End Sub

    Private Sub RepopulateAutoCorrectionList()

        ' simply populate the list view here from the hashtable
        Dim entry As DictionaryEntry
        ' Hashtable enumeration order is not defined. The list view's main column sorts ascending,
        ' so the display order does not depend on it.
        Dim autoCorrectionsEnumerator As IDictionaryEnumerator = autoCorrections.GetEnumerator()
        Do While (autoCorrectionsEnumerator.MoveNext())

            entry = autoCorrectionsEnumerator.Current
            Dim autoCorrectEntry As New Infragistics.Win.UltraWinListView.UltraListViewItem(entry.Key, New Object() {entry.Value})
            ' This only appends and never clears, so it assumes lvAutoCorrections starts empty.
            lvAutoCorrections.Items.Add(autoCorrectEntry)

        Loop

    End Sub

    Private Sub RepopulateUserDictionaryList()
        lbUserDictionary.Items.Clear()

        ' In order to repopulate the list, we actually have to read the
        ' user dictionary (which is a text file) and populate the listview
        ' with those entries. We need to do this to catch words that are 
        ' added programmatically or via spell check dialog.

        ' Note - This code only deals with reading the text file - not checking
        '   it's validity.

        If Not ultraSpellChecker1.UserDictionary Is Nothing AndAlso ultraSpellChecker1.UserDictionary.Length <> 0 Then

            ' A relative name such as "UserDictionary.txt" resolves against the process's current
            ' directory.
            Dim userDictionaryFileName As String = System.IO.Path.GetFullPath(ultraSpellChecker1.UserDictionary)

            ' If the file does not exist yet, the list stays empty after the Clear above.
            If (System.IO.File.Exists(userDictionaryFileName)) Then

                Dim sr As System.IO.StreamReader = New System.IO.StreamReader(userDictionaryFileName)
                Dim line As String
                Do
                    line = sr.ReadLine()
                    If (Not line Is Nothing) Then
                        line = line.Trim()
                        ' Blank and whitespace-only lines are skipped, and surrounding spaces are
                        ' dropped.
                        If (line <> "") Then
                            lbUserDictionary.Items.Add(line, line)
                        End If
                    End If
                Loop Until line Is Nothing
                sr.Close()

            End If

        End If

    End Sub

    Private Sub btAddAutoCorrection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddAutoCorrection.Click

        Dim addAutoCorrectionDialog As New AddAutoCorrection()
        If addAutoCorrectionDialog.ShowDialog(Me) = DialogResult.OK Then

            If (addAutoCorrectionDialog.Correction <> "" AndAlso addAutoCorrectionDialog.ErrorToBeCorrected <> "") Then

                ' Hashtable.Add throws ArgumentException when the key already exists, so an
                ' existing entry is left as it is.
                If (Not autoCorrections.ContainsKey(addAutoCorrectionDialog.ErrorToBeCorrected)) Then
                    autoCorrections.Add(addAutoCorrectionDialog.ErrorToBeCorrected, addAutoCorrectionDialog.Correction)
                    Dim lvItem As New Infragistics.Win.UltraWinListView.UltraListViewItem(addAutoCorrectionDialog.ErrorToBeCorrected, New Object() {addAutoCorrectionDialog.Correction})
                    lvAutoCorrections.Items.Add(lvItem)
                End If

            End If

        End If

        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        addAutoCorrectionDialog.Dispose()

    End Sub

    Private Sub btAddToUserDictionary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddToUserDictionary.Click

        Dim addWordDialog As New AddWordDialog()
        If addWordDialog.ShowDialog(Me) = DialogResult.OK Then
            ' Empty input is ignored. Nothing is written to the dictionary or the list.
            If (addWordDialog.NewWord <> "") Then
                ultraSpellChecker1.AddWordToUserDictionary(addWordDialog.NewWord)
                lbUserDictionary.Items.Add(addWordDialog.NewWord, addWordDialog.NewWord)
            End If
        End If

        addWordDialog.Dispose()

    End Sub

    Private Sub btRemoveAutoCorrection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRemoveAutoCorrection.Click
        ' remove items from both hashtable and listview
        Dim lvItemsSelected As New ArrayList(lvAutoCorrections.SelectedItems)
        ' Loop over a copy of the selection because removing items changes SelectedItems while it
        ' is being enumerated.
        For Each lvItem As Infragistics.Win.UltraWinListView.UltraListViewItem In lvItemsSelected
            ' The item's Value is the misspelled word, which is the hashtable key. It was passed
            ' as the first constructor argument when the item was created.
            autoCorrections.Remove(lvItem.Value)
            lvAutoCorrections.Items.Remove(lvItem)
        Next
    End Sub

    Private Sub btRemoveFromUserDictionary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRemoveFromUserDictionary.Click
        ' remove items from both user dictionary and listview
        Dim lvItemsSelected As New ArrayList(lbUserDictionary.SelectedItems)
        For Each lvItem As Infragistics.Win.UltraWinListView.UltraListViewItem In lvItemsSelected
            ' Items were added with the word as both key and value, so Value is the word to
            ' remove.
            ultraSpellChecker1.RemoveWordFromUserDictionary(lvItem.Value)
            lbUserDictionary.Items.Remove(lvItem)
        Next
    End Sub

    Private Sub btSpellCheckRtbModally_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSpellCheckRtbModally.Click
        ' The modal path does not consult or set isNonModalDialogShowing.
        ultraSpellChecker1.ShowSpellCheckDialog(rtbSpellChecked)
    End Sub

    Private Sub btSpellCheckRtbNonModally_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSpellCheckRtbNonModally.Click
        ' Only one non-modal dialog is allowed at a time. The flag is cleared in
        ' SpellCheckDialogClosed.
        If (Not isNonModalDialogShowing) Then
            Dim dialog As Infragistics.Win.UltraWinSpellChecker.ISpellCheckDialog = ultraSpellChecker1.ShowSpellCheck(rtbSpellChecked)
            ' The flag is set only when a dialog was actually returned.
            If (Not dialog Is Nothing) Then
                isNonModalDialogShowing = True
            End If
        End If
    End Sub

    Private Sub btSpellCheckTbModally_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSpellCheckTbModally.Click
        ultraSpellChecker1.ShowSpellCheckDialog(tbSpellChecked)
    End Sub

    Private Sub btSpellCheckTbNonModally_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSpellCheckTbNonModally.Click
        If (Not isNonModalDialogShowing) Then
            Dim dialog As Infragistics.Win.UltraWinSpellChecker.ISpellCheckDialog = ultraSpellChecker1.ShowSpellCheck(tbSpellChecked)
            If (Not dialog Is Nothing) Then
                isNonModalDialogShowing = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' This button is enabled only while the active cell's column has a SpellChecker (see
    ''' AfterCellActivate).
    ''' </summary>
    Private Sub btSpellCheckUgModally_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSpellCheckUgModally.Click
        ' ensure we are in edit mode
        ugSpellChecked.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)

        ' we need to dig down a bit here to access the embeddable editor
        ultraSpellChecker1.ShowSpellCheckDialog(ugSpellChecked.ActiveCell.EditorResolved)

    End Sub

    Private Sub btSpellCheckUteModally_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSpellCheckUteModally.Click
        ultraSpellChecker1.ShowSpellCheckDialog(uteSpellChecked)
    End Sub

    Private Sub btSpellCheckUteNonModally_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSpellCheckUteNonModally.Click
        If (Not isNonModalDialogShowing) Then
            Dim dialog As Infragistics.Win.UltraWinSpellChecker.ISpellCheckDialog = ultraSpellChecker1.ShowSpellCheck(uteSpellChecked)
            If (Not dialog Is Nothing) Then
                isNonModalDialogShowing = True
            End If
        End If
    End Sub

    Private Sub cbUserDictionary_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUserDictionary.CheckedChanged
        If cbUserDictionary.Checked Then
            ' set the user dictionary file name
            ultraSpellChecker1.UserDictionary = "UserDictionary.txt"
            ' Repopulate only after UserDictionary is set, because the list is read from that
            ' file.
            RepopulateUserDictionaryList()
            pnlUserDictionary.Visible = True
        Else
            ' An empty name turns off the user dictionary. RepopulateUserDictionaryList also skips
            ' reading when the name is empty.
            ultraSpellChecker1.UserDictionary = ""
            pnlUserDictionary.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The popup adds this item only when lastClickedError was non-null, so it relies on MouseDown
    ''' having run first.
    ''' </summary>
    Private Sub contextMenuAddToDictionary_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' add the word to the user dictionary
        ultraSpellChecker1.AddWordToUserDictionary(lastClickedError.CheckedWord)

        ' also add the word to the listview on the side
        lbUserDictionary.Items.Add(lastClickedError.CheckedWord, lastClickedError.CheckedWord)

    End Sub

    Private Sub contextMenuIgnoreAll_Click(ByVal sender As Object, ByVal e As EventArgs)
        ultraSpellChecker1.IgnoreAll(lastClickedError.CheckedWord)
    End Sub

    ''' <summary>
    ''' One handler serves every suggestion item. The clicked item's Text is the replacement word.
    ''' </summary>
    Private Sub contextMenuSuggestion_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' The context menu click event is hooked up to ALL of the
        ' context menu items for suggestions. This becomes handy, however,
        ' because this 'sender' variable will hold the appropriate
        ' menu item - and the caption of the menu item holds the correct
        ' suggestion (no complex logic needed)

        Dim suggestion As System.Windows.Forms.MenuItem = sender
        ' Comparison is by reference. For the UltraTextEditor, lastClickedControl holds the editor
        ' itself, not its internal TextBox.
        If (lastClickedControl Is rtbSpellChecked) Then

            ' select the error, using its start and end positions
            rtbSpellChecked.Select(lastClickedError.StartIndex, lastClickedError.EndIndex - lastClickedError.StartIndex + 1)
            ' replacing selected text (in this case, word error) with suggested text
            rtbSpellChecked.SelectedText = suggestion.Text

        ElseIf (lastClickedControl Is tbSpellChecked) Then

            ' do the same here - as explained above for RichTextBox
            tbSpellChecked.Select(lastClickedError.StartIndex, lastClickedError.EndIndex - lastClickedError.StartIndex + 1)
            ' This replaces only the selected span, so the start and length must describe the
            ' error as it is in the current text.
            tbSpellChecked.SelectedText = suggestion.Text

        ElseIf (lastClickedControl Is uteSpellChecked) Then

            ' do the same here - as explained above for RichTextBox
            uteSpellChecked.Select(lastClickedError.StartIndex, lastClickedError.EndIndex - lastClickedError.StartIndex + 1)
            uteSpellChecked.SelectedText = suggestion.Text

        ElseIf (Not ugSpellChecked.ActiveCell Is Nothing AndAlso _
                    Not ugSpellChecked.ActiveCell.EditorResolved Is Nothing AndAlso _
                    lastClickedControl Is ugSpellChecked.ActiveCell.EditorResolved) Then


            ' do the same here - as explained above for RichTextBox
            ugSpellChecked.ActiveCell.EditorResolved.SelectionStart = lastClickedError.StartIndex
            ' EndIndex is inclusive, so the length is EndIndex - StartIndex + 1. For example, an
            ' error spanning positions 4 to 7 selects 4 characters.
            ugSpellChecked.ActiveCell.EditorResolved.SelectionLength = lastClickedError.EndIndex - lastClickedError.StartIndex + 1
            ugSpellChecked.ActiveCell.EditorResolved.SelectedText = suggestion.Text

        End If

    End Sub

    ''' <summary>
    ''' While a non-modal dialog is open, words added there reach the file but not the list.
    ''' Refreshing on reactivation picks them up.
    ''' </summary>
    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If (isNonModalDialogShowing) Then
            RepopulateUserDictionaryList()
        End If

    End Sub

    ''' <summary>
    ''' Setting cbUserDictionary.Checked raises CheckedChanged, which sets the dictionary file and
    ''' fills its list.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim getSL As New GetStyleLibrary
        Infragistics.Win.AppStyling.StyleManager.Load(getSL.GetIsl())

        ' for the form, we'll add spell check settings to the richtextbox exclusive of the
        ' designer
        ultraSpellChecker1.SetSpellCheckerSettings(rtbSpellChecked, New Infragistics.Win.UltraWinSpellChecker.SpellCheckerSettings(True))

        ' set user dictionary checkbox
        cbUserDictionary.Checked = True

        ' set up autocorrection hashtable and update listview
        InitializeAutoCorrections()
        ' This must follow InitializeAutoCorrections, because it only copies what the hashtable
        ' already holds.
        RepopulateAutoCorrectionList()

        ' the UltraTextEditor uses a Textbox internally, and so we have
        ' to get access to that control in order to hook up the event
        AddHandler CType(uteSpellChecked.Editor, Infragistics.Win.EditorWithText).TextBox.MouseDown, AddressOf spellCheckedControl_MouseDown
    End Sub

    ''' <summary>
    ''' Only the RichTextBox and TextBox are wired with Handles. The UltraTextEditor's TextBox is
    ''' wired in Form1_Load and the grid editor's TextBox in AfterEnterEditMode.
    ''' </summary>
    Private Sub spellCheckedControl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtbSpellChecked.MouseDown, tbSpellChecked.MouseDown

        ' save the position and the sender for determining what the user 
        ' clicked on when the context menus are getting built and shown ...
        ' note: the sender may not actually be the control that we need the error
        ' for ... for the UltraTextEditor it is the editor's internal textbox,
        ' and for the grid it is the textbox of the cell's editor while the cell is in edit mode

        If (sender Is rtbSpellChecked OrElse sender Is tbSpellChecked) Then
            lastClickedControl = sender
        ElseIf (sender Is CType(uteSpellChecked.Editor, Infragistics.Win.EditorWithText).TextBox) Then
            lastClickedControl = uteSpellChecked
        ElseIf (Not ugSpellChecked.ActiveCell Is Nothing AndAlso ugSpellChecked.ActiveCell.IsInEditMode) Then
            ' for ugSpellChecked, the spell-checkable control is the editor of the active cell
            lastClickedControl = ugSpellChecked.ActiveCell.EditorResolved
        Else
            ' For any other sender, lastClickedControl and lastClickedError keep their previous
            ' values.
            Return
        End If

        ' To get the error at the point, we first create a point:
        Dim pt As New Point(e.X, e.Y)

        ' and then use that point and the control to get the error at the point
        lastClickedError = ultraSpellChecker1.GetErrorAtPoint(lastClickedControl, pt)

    End Sub

    Private Sub spellingContextMenu_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles spellingContextMenu.Popup

        ' First, we get rid of any existing menu items from before
        For Each mi As MenuItem In New ArrayList(spellingContextMenu.MenuItems)
            ' Dispose can detach the item from its parent menu, so this loop runs over a copy of
            ' the collection.
            mi?.Dispose()
        Next
        spellingContextMenu.MenuItems.Clear()

        ' Next, if we clicked on an error, populate the context menu
        If Not lastClickedError Is Nothing Then

            Dim i As Integer
            ' A disabled placeholder is shown when there are no suggestions.
            If (lastClickedError.Suggestions.Count = 0) Then
                spellingContextMenu.MenuItems.Add(My.Resources.NoSuggestions).Enabled = False
            Else
                For i = 0 To lastClickedError.Suggestions.Count - 1
                    ' At most MaxSuggestionsInContextMenu entries are shown. With 8 suggestions,
                    ' only indices 0 to 4 appear.
                    If i < MaxSuggestionsInContextMenu Then
                        spellingContextMenu.MenuItems.Add(lastClickedError.Suggestions(i), AddressOf contextMenuSuggestion_Click)
                    Else
                        Exit For
                    End If
                Next
            End If

            ' Add the handy 'Add To Dictionary' menu item (for a user dictionary)
            spellingContextMenu.MenuItems.Add("-")
            ' Adding to the dictionary is allowed only while a user dictionary file is set.
            spellingContextMenu.MenuItems.Add(My.Resources.AddToDictionary, AddressOf contextMenuAddToDictionary_Click).Enabled = cbUserDictionary.Checked

            ' Add the 'ignore all' menu item to ignore all errors of this word
            spellingContextMenu.MenuItems.Add(My.Resources.IgnoreAll, AddressOf contextMenuIgnoreAll_Click)

        End If

    End Sub

    ''' <summary>
    ''' Each cell edit session can use a different TextBox, so the handler is moved to the current
    ''' one every time.
    ''' </summary>
    Private Sub ugSpellChecked_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugSpellChecked.AfterEnterEditMode

        If (Not ugSpellChecked.ActiveCell Is Nothing AndAlso _
            ugSpellChecked.ActiveCell.IsInEditMode AndAlso _
            TypeOf (ugSpellChecked.ActiveCell.EditorResolved) Is Infragistics.Win.EditorWithText) Then

            ' to hook up the spellCheckedControl_MouseDown event for the grid,
            ' we can't use the code that was used for the other controls -- because
            ' we need to use the underlying textbox control. As a solution, we will ensure
            ' that the spellCheckedControl_MouseDown event and variable
            ' gridEditorTextBox are set here every time the cell is in edit mode

            ' so, if we still have a spellCheckedControl_MouseDown event
            ' from the last cell, remove it
            If (Not gridEditorTextBox Is Nothing) Then
                ' Removing the previous handler first prevents a TextBox from receiving the
                ' handler twice.
                RemoveHandler gridEditorTextBox.MouseDown, AddressOf spellCheckedControl_MouseDown
            End If

            ' update gridEditorTextBox with the underlying editor's textbox
            ' and set the handler on that textbox
            gridEditorTextBox = CType(ugSpellChecked.ActiveCell.EditorResolved, Infragistics.Win.EditorWithText).TextBox
            AddHandler gridEditorTextBox.MouseDown, AddressOf spellCheckedControl_MouseDown
        End If

    End Sub

    Private Sub ugSpellChecked_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugSpellChecked.AfterExitEditMode
        If (Not gridEditorTextBox Is Nothing) Then
            ' Detaching here and clearing the field keeps the next AfterEnterEditMode from
            ' removing a handler twice.
            RemoveHandler gridEditorTextBox.MouseDown, AddressOf spellCheckedControl_MouseDown
            gridEditorTextBox = Nothing
        End If
    End Sub

    ''' <summary>
    ''' ActiveCell is dereferenced without a check, so this relies on the event firing only with an
    ''' active cell.
    ''' </summary>
    Private Sub ugSpellChecked_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugSpellChecked.AfterCellActivate
        ' enable or disable modal spell check command based on whether
        ' the current column is spell checkable

        If (Not ugSpellChecked.ActiveCell.Column.SpellChecker Is Nothing) Then
            ' enable
            btSpellCheckUgModally.Enabled = True
        Else
            ' disable
            btSpellCheckUgModally.Enabled = False
        End If
    End Sub

    Private Sub ultraSpellChecker1_NoErrorsFound(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSpellChecker.NoErrorsFoundEventArgs) Handles ultraSpellChecker1.NoErrorsFound
        ' let the user know that no errors were found
        MessageBox.Show(My.Resources.NoErrors)
    End Sub

    Private Sub ultraSpellChecker1_SpellCheckDialogClosed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSpellChecker.SpellCheckDialogClosedEventArgs) Handles ultraSpellChecker1.SpellCheckDialogClosed
        ' repopulate user dictionary (in case user added words)
        RepopulateUserDictionaryList()
        ' This runs after both modal and non-modal dialogs close, so the flag is reset either way.
        isNonModalDialogShowing = False
    End Sub

    ''' <summary>
    ''' Setting Action to Replace along with ReplaceWord makes the checker substitute the word
    ''' instead of reporting it.
    ''' </summary>
    Private Sub ultraSpellChecker1_SpellError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSpellChecker.SpellErrorEventArgs) Handles ultraSpellChecker1.SpellError
        ' we handle the case where we have a word that we want to automatically
        ' correct here. In addition, if we wanted more advanced functionality
        ' here, say, by enumerating substitutions and using regular expressions,
        ' we could choose appropriate substitutions and handle them here.
        If (autoCorrections.ContainsKey(e.SpellingError.CheckedWord)) Then
            ' The lookup uses Hashtable's default comparer, so it is case-sensitive. A capitalised
            ' misspelling is not auto-corrected.
            e.Action = Infragistics.Win.UltraWinSpellChecker.SpellErrorAction.Replace
            e.ReplaceWord = autoCorrections.Item(e.SpellingError.CheckedWord)
        End If
    End Sub

End Class
