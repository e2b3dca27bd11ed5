''' <summary>
''' Hosts one rich-text document inside an MDI parent and connects a toolbar manager's tools to a
''' RichTextBox and a spell checker. Tool clicks and value changes are routed by tool key into
''' formatting, clipboard, search, save and spelling actions on the current selection.
''' SelectionChanged works in the other direction, copying the selection's font, alignment and undo
''' state back onto the tools while toolbar events are switched off. A mouse press records the
''' spelling error under the pointer, the context menu's dropdown is then filled from that error,
''' and the spelling tools act on it. Saving writes the box to disk, keeps the path in the caption
''' and adds it to the parent's recent-files list.
''' </summary>
Public Class frmRTFDocument
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set only by Save; once True, SaveDocument treats the form caption as the target path and
    ''' skips the dialog.
    ''' </summary>
    Public HasFileName As Boolean

    Private Sub RTFUltraToolbarsManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles RTFUltraToolbarsManager.ToolClick

        ' Every branch acts on the editor's current selection or caret, and tool keys that no
        ' branch names are ignored.
        Select Case e.Tool.Key
            Case "SaveRTF"
                SaveDocument()
            Case "Bold"
                ' SelectionFont is Nothing when the selection mixes fonts, so a whole font is
                ' built from the toolbar state instead and the toggle below is skipped.
                If RichTextBox1.SelectionFont Is Nothing Then
                    RichTextBox1.SelectionFont = GetCurrentFontInfo()
                    Exit Sub
                End If
                ' The button's Checked state decides whether the flag is ORed in or masked out,
                ' and the rest of the style is kept; for example, Bold plus Italic with Bold
                ' unchecked becomes Italic only.
                Select Case CType(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
                    Case True
                        RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont, RichTextBox1.SelectionFont.Style Or FontStyle.Bold)
                    Case Else
                        RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont, RichTextBox1.SelectionFont.Style And (Not FontStyle.Bold))
                End Select
            Case "Italic"
                If RichTextBox1.SelectionFont Is Nothing Then
                    RichTextBox1.SelectionFont = GetCurrentFontInfo()
                    Exit Sub
                End If
                Select Case CType(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
                    Case True
                        RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont, RichTextBox1.SelectionFont.Style Or FontStyle.Italic)
                    Case Else
                        RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont, RichTextBox1.SelectionFont.Style And (Not FontStyle.Italic))
                End Select
            Case "Underline"
                If RichTextBox1.SelectionFont Is Nothing Then
                    RichTextBox1.SelectionFont = GetCurrentFontInfo()
                    Exit Sub
                End If
                Select Case CType(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
                    Case True
                        RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont, RichTextBox1.SelectionFont.Style Or FontStyle.Underline)
                    Case Else
                        RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont, RichTextBox1.SelectionFont.Style And (Not FontStyle.Underline))
                End Select
            Case "Align Left"
                RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
            Case "Align Center"
                RichTextBox1.SelectionAlignment = HorizontalAlignment.Center
            Case "Align Right"
                RichTextBox1.SelectionAlignment = HorizontalAlignment.Right
            Case "Color"
                ' The same color assignment is also made in ToolValueChanged, so picking a color
                ' applies it whichever event fires.
                Dim pickerTool As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)
                RichTextBox1.SelectionColor = pickerTool.SelectedColor
                'Open cut copy and paste support
            Case "Cut"
                RichTextBox1.Cut()
            Case "CopyRTF"
                RichTextBox1.Copy()
            Case "PasteRTF"
                RichTextBox1.Paste()
            Case "Undo"
                If RichTextBox1.CanUndo = True Then
                    RichTextBox1.Undo()
                End If
            Case "Find"
                Dim searchingText As String

                ' InputBox returns an empty string on Cancel as well as on empty input, and both
                ' end the search here.
                searchingText = InputBox(My.Resources.FindText, My.Resources.Find)
                If searchingText = "" Then Exit Sub
                ' Find selects the first match in the text, so repeating the same search lands on
                ' the same spot.
                RichTextBox1.Find(searchingText)
            Case "Font", "Font Size"
                ' Seeds the dialog with the selection's font, which is Nothing for a mixed
                ' selection; the selection changes only if the dialog returns OK.
                FontDialog1.Font = RichTextBox1.SelectionFont
                Dim dr As DialogResult
                dr = FontDialog1.ShowDialog()
                If dr = DialogResult.OK Then
                    RichTextBox1.SelectionFont = FontDialog1.Font
                End If
            Case "Spelling"
                spellChecker.ShowSpellCheck(RichTextBox1)

            Case "AddToDictionary"
                ' These two tools are shown only while lastClickedSpellingError is set, as
                ' arranged in BeforeToolDropdown.
                spellChecker.AddWordToUserDictionary(Me.lastClickedSpellingError.CheckedWord)
            Case "IgnoreAll"
                spellChecker.IgnoreAll(Me.lastClickedSpellingError.CheckedWord)
                'the replacement code

            Case "Suggestions"
                Dim replacement As String = e.ListToolItem.Text

                ' EndIndex is inclusive, hence the +1; an error spanning 10 to 14 selects 5
                ' characters, which the chosen suggestion then replaces.
                RichTextBox1.Select(Me.lastClickedSpellingError.StartIndex, Me.lastClickedSpellingError.EndIndex + 1 - Me.lastClickedSpellingError.StartIndex)
                RichTextBox1.SelectedText = replacement
        End Select

    End Sub
    ''' <summary>
    ''' Rebuilds a font from the toolbar alone: the three style buttons are combined into one
    ''' FontStyle, and the family and size come from the Font and Font Size tools' text. Used when
    ''' the selection has no single font, and CSng requires the size text to be numeric.
    ''' </summary>
    Private Function GetCurrentFontInfo() As Font
        Dim tempStyle As FontStyle = FontStyle.Regular
        If CType(RTFUltraToolbarsManager.Tools.Item("Bold"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
            tempStyle = tempStyle Or FontStyle.Bold
        End If
        If CType(RTFUltraToolbarsManager.Tools.Item("Italic"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
            tempStyle = tempStyle Or FontStyle.Italic
        End If
        If CType(RTFUltraToolbarsManager.Tools.Item("Underline"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
            tempStyle = tempStyle Or FontStyle.Underline
        End If
        Dim tempFontName As String
        Dim fontTool As Infragistics.Win.UltraWinToolbars.FontListTool
        Dim tempSize As Single
        Dim fontSizeTool As Infragistics.Win.UltraWinToolbars.ComboBoxTool
        fontTool = CType(RTFUltraToolbarsManager.Tools.Item("Font"), Infragistics.Win.UltraWinToolbars.FontListTool)
        fontSizeTool = CType(RTFUltraToolbarsManager.Tools.Item("Font Size"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        tempFontName = fontTool.Text
        tempSize = CSng(fontSizeTool.Text)
        Return New Font(tempFontName, tempSize, tempStyle)
    End Function

    Private Sub RTFUltraToolbarsManager_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles RTFUltraToolbarsManager.ToolValueChanged
        ' Fires when a tool's value is edited, including while SelectionChanged writes to the
        ' tools, which is why that handler disables this event first.
        Select Case e.Tool.Key
            Case "Color"
                Dim pickerTool As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)
                RichTextBox1.SelectionColor = pickerTool.SelectedColor
            Case "Font"
                Dim fontList As Infragistics.Win.UltraWinToolbars.FontListTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.FontListTool)
                If RichTextBox1.SelectionFont Is Nothing Then
                    RichTextBox1.SelectionFont = GetCurrentFontInfo()
                    Exit Sub
                End If
                ' Changes only the family and keeps the selection's current size and style.
                RichTextBox1.SelectionFont = New Font(fontList.Text, RichTextBox1.SelectionFont.Size, RichTextBox1.SelectionFont.Style)
            Case "Font Size"
                Dim fontSizes As Infragistics.Win.UltraWinToolbars.ComboBoxTool
                fontSizes = CType(RTFUltraToolbarsManager.Tools.Item("Font Size"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
                ' Non-numeric size text gives Val a 0, and a 0-point Font throws; a mixed
                ' selection has a Nothing SelectionFont and also throws. Both are swallowed,
                ' leaving the selection as it was.
                Try
                    RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont.Name, CSng(Val(fontSizes.Text)), RichTextBox1.SelectionFont.Style)
                Catch
                End Try
        End Select
    End Sub

    Private Sub RTFUltraToolbarsManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles RTFUltraToolbarsManager.AfterToolCloseup
        Select Case e.Tool.Key
            Case "Color", "Font", "Font Size"
                ' Returns keyboard focus to the editor after a dropdown closes, so typing
                ' continues in the document.
                RichTextBox1.Focus()
        End Select
    End Sub

    Private Sub RichTextBox1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.SelectionChanged
        'disable the events manager while updating the ui so the sate

        RTFUltraToolbarsManager.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolValueChanged, False)
        ' Without this, setting Checked and Text on the tools below would fire ToolClick and
        ' ToolValueChanged and reapply those values to the selection.
        RTFUltraToolbarsManager.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolClick, False)

        ' A mixed-font selection leaves the style buttons and the font boxes as they were.
        If RichTextBox1.SelectionFont IsNot Nothing Then
            Dim stool As Infragistics.Win.UltraWinToolbars.StateButtonTool
            stool = CType(RTFUltraToolbarsManager.Tools("Bold"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            stool.Checked = RichTextBox1.SelectionFont.Bold
            stool = CType(RTFUltraToolbarsManager.Tools("Italic"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            stool.Checked = RichTextBox1.SelectionFont.Italic
            stool = CType(RTFUltraToolbarsManager.Tools("Underline"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            stool.Checked = RichTextBox1.SelectionFont.Underline
            'set the font
            CType(CType(RTFUltraToolbarsManager.Tools("Font"), Infragistics.Win.UltraWinToolbars.FontListTool), Infragistics.Win.UltraWinToolbars.TextBoxTool).Text = RichTextBox1.SelectionFont.Name
            ' The Single size is converted to text implicitly, so 12 shows as "12".
            CType(CType(RTFUltraToolbarsManager.Tools("Font Size"), Infragistics.Win.UltraWinToolbars.ComboBoxTool), Infragistics.Win.UltraWinToolbars.TextBoxTool).Text() = RichTextBox1.SelectionFont.Size()

        End If
        Dim style As Infragistics.Win.UltraWinToolbars.StateButtonTool
        ' HorizontalAlignment has only these three values, so style is always assigned before
        ' Checked is set.
        Select Case RichTextBox1.SelectionAlignment()
            Case HorizontalAlignment.Left
                style = CType(RTFUltraToolbarsManager.Tools("Align Left"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            Case HorizontalAlignment.Right
                style = CType(RTFUltraToolbarsManager.Tools("Align Right"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            Case HorizontalAlignment.Center
                style = CType(RTFUltraToolbarsManager.Tools("Align Center"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
        End Select
        style.Checked = True

        ' Undo is offered only when the box reports something it can undo.
        RTFUltraToolbarsManager.Tools.Item("Undo").SharedProps.Enabled = RichTextBox1.CanUndo

        'Re-enable the events manager and it will update the UI.
        RTFUltraToolbarsManager.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolValueChanged, True)
        RTFUltraToolbarsManager.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolClick, True)
    End Sub


    Private Sub SaveDocument()
        ' After a first save, Save has placed the full path in the caption, so later saves write
        ' straight to it.
        If Me.HasFileName = True Then
            Save(Me.Text)
            Exit Sub
        End If
        'we save the file for the first time:
        SaveFileDialog1.FileName = Me.Text
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Save(SaveFileDialog1.FileName)
        End If
    End Sub

    Private Sub Save(ByVal FileName As String)
        ' SaveFile with only a path writes the content as RTF.
        Me.RichTextBox1.SaveFile(FileName)
        Dim FileInfo As New System.IO.FileInfo(FileName)
        Dim MainForm As frmMain
        ' Requires the MDI parent to be a frmMain, because the recent-files list lives on that
        ' form's toolbar.
        MainForm = CType(MdiParent, frmMain)
        Dim tempListTool As Infragistics.Win.UltraWinToolbars.ListTool
        tempListTool = CType(MainForm.MainUltraToolbarsManager.Tools("MRUList"), Infragistics.Win.UltraWinToolbars.ListTool)
        ' Entries are keyed by full path and captioned with the bare file name; a path already
        ' listed is neither duplicated nor moved to the top.
        If Not tempListTool.ListToolItems.Exists(FileInfo.FullName) Then
            tempListTool.ListToolItems.Insert(0, FileInfo.FullName, FileInfo.Name)
        End If
        Me.Text = FileInfo.FullName
        Me.HasFileName = True
    End Sub

    ''' <summary>
    ''' Written on each mouse press in the editor and read by the spelling context menu and its
    ''' tools; Nothing means no error applies.
    ''' </summary>
    Private lastClickedSpellingError As Infragistics.Win.UltraWinSpellChecker.Error
    Private Sub RichTextBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseDown
        ' With text selected the click is not about a single word, so any earlier error is cleared
        ' and the menu shows no spelling options.
        If Me.RichTextBox1.SelectionLength = 0 Then
            Dim spellingError As Infragistics.Win.UltraWinSpellChecker.Error = Me.spellChecker.GetErrorAtPoint(Me.RichTextBox1, New Point(e.X, e.Y))
            Me.lastClickedSpellingError = spellingError
        Else
            Me.lastClickedSpellingError = Nothing
        End If
    End Sub

    Private Sub RTFUltraToolbarsManager_BeforeToolDropdown(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles RTFUltraToolbarsManager.BeforeToolDropdown
        If e.Tool.Key = "SpellCheckingContextMenu" Then
            Dim tempListtool As Infragistics.Win.UltraWinToolbars.ListTool
            tempListtool = CType(RTFUltraToolbarsManager.Tools("Suggestions"), Infragistics.Win.UltraWinToolbars.ListTool)
            ' Cleared on every opening so suggestions from an earlier word never remain.
            tempListtool.ListToolItems.Clear()
            Dim suggestionCount As Integer
            If Not Me.lastClickedSpellingError Is Nothing Then
                If Me.lastClickedSpellingError.Suggestions.Count = 0 Then
                    tempListtool.ListToolItems.Add(Nothing, My.Resources.NoSuggestions).Enabled = False
                Else
                    ' The check comes after the add, so indices 0 through MaxSuggestions are
                    ' added; with ten suggestions, six appear.
                    For suggestionCount = 0 To Me.lastClickedSpellingError.Suggestions.Count - 1
                        tempListtool.ListToolItems.Add(Nothing, Me.lastClickedSpellingError.Suggestions(suggestionCount))
                        If suggestionCount >= MaxSuggestions Then
                            Exit For
                        End If
                    Next suggestionCount
                End If
                'Make Add to Dictionary available.
                Me.RTFUltraToolbarsManager.Tools("AddToDictionary").SharedProps.Visible = True
                Me.RTFUltraToolbarsManager.Tools("IgnoreAll").SharedProps.Visible = True
            Else
                'Hide Add to Dictionary.
                Me.RTFUltraToolbarsManager.Tools("AddToDictionary").SharedProps.Visible = False
                Me.RTFUltraToolbarsManager.Tools("IgnoreAll").SharedProps.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Upper bound used by the suggestion loop in BeforeToolDropdown.
    ''' </summary>
    Private Const MaxSuggestions As Integer = 5
    Private Sub frmRTFDocument_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Attaches the spelling context menu to the editor, so the pointer press reaches MouseDown
        ' before BeforeToolDropdown fills the menu.
        Me.RTFUltraToolbarsManager.SetContextMenuUltra(Me.RichTextBox1, "SpellCheckingContextMenu")
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fontList As Infragistics.Win.UltraWinToolbars.FontListTool
        fontList = CType(RTFUltraToolbarsManager.Tools("Font"), Infragistics.Win.UltraWinToolbars.FontListTool)

    End Sub

End Class
