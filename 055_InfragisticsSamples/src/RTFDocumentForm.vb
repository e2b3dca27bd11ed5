Option Strict Off

Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinSpellChecker

''' <summary>
''' An MDI child document window. Toolbar tools are matched by key string, so renaming a key in the
''' designer breaks its Case here.
''' </summary>
Public Class RTFDocumentForm

    ''' <summary>
    ''' Nothing until the first save. SaveDocument uses this to decide whether to show the save
    ''' dialog.
    ''' </summary>
    Public FullFileName As String = Nothing

    ' The maximum number of spelling suggestions to display for a misspelled word.
    Private Const MaxSuggestions As Integer = 5

    ' A reference that keeps track of the last Error instance whose text was
    ' right-clicked by the user.
    Private lastClickedSpellingError As Infragistics.Win.UltraWinSpellChecker.Error

#Region "Public Properties"
    ''' <summary>
    ''' Exposes the editor so other forms can reach its text and selection.
    ''' </summary>
    Public ReadOnly Property RichTextBox() As RichTextBox
        Get
            Return richTextBox1
        End Get
    End Property
#End Region

#Region "Private Handlers: (ultraToolbarsManager)"
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Save"
                '  Save the document
                Me.SaveDocument()
            Case "Bold"
                ' Set font or toggle current font

                'NOTE: The reason why we just blindly set the font here instead of reading the font out of the toolbar
                'is that it's possible that the toolbar state is disabled (for example when the font combo is pulled down, all the other tools are
                'disabled), and therefore it's impossible to read an accurate value for the font out of the various disabled(grayed out) toolbars, because they
                'will just read False for all values - even though we know the True font.

                If Me.richTextBox1.SelectionFont Is Nothing Then
                    ' Obtain info from tools
                    Me.richTextBox1.SelectionFont = Me.GetCurrentFontInfo()
                Else
                    ' Toggle bold
                    Select Case CType(e.Tool, StateButtonTool).Checked
                        Case True
                            Me.richTextBox1.SelectionFont = New Font(Me.richTextBox1.SelectionFont, Me.richTextBox1.SelectionFont.Style Or FontStyle.Bold)
                        Case False
                            Me.richTextBox1.SelectionFont = New Font(Me.richTextBox1.SelectionFont, Me.richTextBox1.SelectionFont.Style And Not FontStyle.Bold)
                    End Select
                End If
            Case "Italic"
                ' Set font or toggle current font

                'NOTE: The reason why we just blindly set the font here instead of reading the font out of the toolbar
                'is that it's possible that the toolbar state is disabled (for example when the font combo is pulled down, all the other tools are
                'disabled), and therefore it's impossible to read an accurate value for the font out of the various disabled(grayed out) toolbars, because they
                'will just read False for all values - even though we know the True font.

                If Me.richTextBox1.SelectionFont Is Nothing Then
                    ' Obtain info from tools
                    Me.richTextBox1.SelectionFont = Me.GetCurrentFontInfo()
                Else
                    ' Toggle italic
                    Select Case CType(e.Tool, StateButtonTool).Checked
                        Case True
                            Me.richTextBox1.SelectionFont = New Font(Me.richTextBox1.SelectionFont, Me.richTextBox1.SelectionFont.Style Or FontStyle.Italic)
                        Case False
                            Me.richTextBox1.SelectionFont = New Font(Me.richTextBox1.SelectionFont, Me.richTextBox1.SelectionFont.Style And Not FontStyle.Italic)
                    End Select
                End If
            Case "Underline"
                ' Set font or toggle current font

                'NOTE: The reason why we just blindly set the font here instead of reading the font out of the toolbar
                'is that it's possible that the toolbar state is disabled (for example when the font combo is pulled down, all the other tools are
                'disabled), and therefore it's impossible to read an accurate value for the font out of the various disabled(grayed out) toolbars, because they
                'will just read False for all values - even though we know the True font.

                If Me.richTextBox1.SelectionFont Is Nothing Then
                    ' Obtain info from tools
                    Me.richTextBox1.SelectionFont = Me.GetCurrentFontInfo()
                Else
                    ' Toggle underline
                    Select Case CType(e.Tool, StateButtonTool).Checked
                        Case True
                            Me.richTextBox1.SelectionFont = New Font(Me.richTextBox1.SelectionFont, Me.richTextBox1.SelectionFont.Style Or FontStyle.Underline)
                        Case False
                            Me.richTextBox1.SelectionFont = New Font(Me.richTextBox1.SelectionFont, Me.richTextBox1.SelectionFont.Style And Not FontStyle.Underline)
                    End Select
                End If
            Case "Align Left"
                ' Set the alignment
                Me.richTextBox1.SelectionAlignment = HorizontalAlignment.Left
            Case "Align Center"
                ' Set the alignment
                Me.richTextBox1.SelectionAlignment = HorizontalAlignment.Center
            Case "Align Right"
                ' Set the alignment
                Me.richTextBox1.SelectionAlignment = HorizontalAlignment.Right
            Case "Color"
                ' Set the foreground color
                Dim popupColorPickerTool As PopupColorPickerTool = CType(e.Tool, PopupColorPickerTool)
                Me.richTextBox1.SelectionColor = popupColorPickerTool.SelectedColor
            Case "Cut"
                ' Cut to clipboard
                Me.richTextBox1.Cut()
            Case "Copy"
                ' Copy to clipboard
                Me.richTextBox1.Copy()
            Case "Paste"
                ' Paste from clipboard
                Me.richTextBox1.Paste()
            Case "Undo"
                ' Undo last operation
                If Me.richTextBox1.CanUndo Then
                    Me.richTextBox1.Undo()
                End If
            Case "Find"
                ' Find the specified text
                Dim strFind As String = InputBox(My.Resources.FindText, My.Resources.Find, "")

                ' A cancelled InputBox also returns "", so nothing is searched.
                If strFind = "" Then
                    Exit Sub
                End If

                ' Select the found text in richTextBox1
                richTextBox1.Find(strFind)

            Case "Font", "Font Size"
                ' Prompt user to choose a font
                fontDialog1.Font = Me.richTextBox1.SelectionFont

                If fontDialog1.ShowDialog() = DialogResult.OK Then
                    ' Change the font for all highlighted text
                    Me.richTextBox1.SelectionFont = fontDialog1.Font
                End If
            Case "Spelling"
                Me.UltraSpellChecker1.ShowSpellCheck(Me.richTextBox1)
            Case "AddToDictionary"
                ' lastClickedSpellingError is set by the last MouseDown. This tool is only visible
                ' when that error is not Nothing.
                Me.UltraSpellChecker1.AddWordToUserDictionary(Me.lastClickedSpellingError.CheckedWord)
            Case "IgnoreAll"
                Me.UltraSpellChecker1.IgnoreAll(Me.lastClickedSpellingError.CheckedWord)
            Case "Suggestions"
                Dim suggestion As String = e.ListToolItem.Text

                ' EndIndex is treated as inclusive. For "teh cat" with StartIndex 0 and EndIndex
                ' 2, the three characters "teh" are replaced, giving "the cat". Only the misspelled
                ' range is replaced, so the formatting of the rest of the box is kept.
                Me.richTextBox1.Select(lastClickedSpellingError.StartIndex, _
                    lastClickedSpellingError.EndIndex + 1 - lastClickedSpellingError.StartIndex)
                Me.richTextBox1.SelectedText = suggestion
        End Select
    End Sub
    ''' <summary>
    ''' Builds a font only from the toolbar's Bold, Italic, Underline, Font and Font Size tools, for
    ''' use when the selection has no single font.
    ''' </summary>
    Private Function GetCurrentFontInfo() As Font
        Dim fromTool As FontListTool
        Dim fromTool2 As ComboBoxTool

        ' Collect font style settings from toolbar
        Dim style As FontStyle = FontStyle.Regular
        If CType(ultraToolbarsManager1.Tools("Bold"), StateButtonTool).Checked Then
            style = style Or FontStyle.Bold
        End If
        If CType(ultraToolbarsManager1.Tools("Italic"), StateButtonTool).Checked Then
            style = style Or FontStyle.Italic
        End If
        If CType(ultraToolbarsManager1.Tools("Underline"), StateButtonTool).Checked Then
            style = style Or FontStyle.Underline
        End If

        ' Collect font information from toolbar controls
        fromTool = CType(ultraToolbarsManager1.Tools("Font"), FontListTool)
        fromTool2 = CType(ultraToolbarsManager1.Tools("Font Size"), ComboBoxTool)

        ' Create the new font object
        Return New Font(fromTool.Text, Single.Parse(fromTool2.Text), style)

    End Function

    Private Sub ultraToolbarsManager1_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles ultraToolbarsManager1.ToolValueChanged

        Dim fromTool As PopupColorPickerTool
        Select Case e.Tool.Key
            ' Color is also applied on ToolClick, so picking a colour sets SelectionColor from
            ' either event.
            Case "Color"
                fromTool = CType(e.Tool, PopupColorPickerTool)
                Me.richTextBox1.SelectionColor = fromTool.SelectedColor
            Case "Font"
                Dim fromTool1 As FontListTool = CType(e.Tool, FontListTool)

                Try
                    If Me.richTextBox1.SelectionFont Is Nothing Then
                        ' Obtain info from tools
                        Me.richTextBox1.SelectionFont = Me.GetCurrentFontInfo()
                    Else
                        ' Create new font
                        Me.richTextBox1.SelectionFont = _
                        New Font(fromTool1.Text, Me.richTextBox1.SelectionFont.Size, Me.richTextBox1.SelectionFont.Style)
                    End If

                Catch

                End Try
            Case "Font Size"
                ' Collect font information from toolbar controls
                Dim fromTool2 As ComboBoxTool = _
                CType(ultraToolbarsManager1.Tools("Font Size"), ComboBoxTool)

                Try
                    ' Create new font
                    Me.richTextBox1.SelectionFont = _
                    New Font(Me.richTextBox1.SelectionFont.Name, Single.Parse(fromTool2.Text), Me.richTextBox1.SelectionFont.Style)

                Catch

                End Try
        End Select
    End Sub

    Private Sub ultraToolbarsManager1_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles ultraToolbarsManager1.AfterToolCloseup

        Select Case e.Tool.Key
            Case "Color", "Font", "Font Size"
                ' As a dropdown tool is closed put focus on the richTextBox.
                Me.richTextBox1.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Mirrors the selection's font, style and alignment into the toolbar tools without applying
    ''' them back.
    ''' </summary>
    Private Sub richTextBox1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles richTextBox1.SelectionChanged
        Dim tool As StateButtonTool = Nothing

        ' Suppresses ToolValueChanged while the toolbar is synced to the selection. Otherwise
        ' setting the Font and Font Size text would fire the handler and reapply a font to the
        ' selection. These two events must be re-enabled at the end of this method.
        ultraToolbarsManager1.EventManager.SetEnabled(ToolbarEventIds.ToolValueChanged, False)
        ultraToolbarsManager1.EventManager.SetEnabled(ToolbarEventIds.BeforeToolActivate, False)

        If Not Me.richTextBox1.SelectionFont Is Nothing Then
            ' Show current font information
            tool = CType(ultraToolbarsManager1.Tools("Bold"), StateButtonTool)
            tool.Checked = Me.richTextBox1.SelectionFont.Bold

            tool = CType(ultraToolbarsManager1.Tools("Italic"), StateButtonTool)
            tool.Checked = Me.richTextBox1.SelectionFont.Italic

            tool = CType(ultraToolbarsManager1.Tools("Underline"), StateButtonTool)
            tool.Checked = Me.richTextBox1.SelectionFont.Underline

            CType(CType(ultraToolbarsManager1.Tools("Font"), FontListTool), TextBoxTool).Text = _
            Me.richTextBox1.SelectionFont.Name

            CType(CType(ultraToolbarsManager1.Tools("Font Size"), ComboBoxTool), TextBoxTool).Text = _
            Me.richTextBox1.SelectionFont.Size.ToString
        End If

        Select Case Me.richTextBox1.SelectionAlignment
            Case HorizontalAlignment.Left
                tool = CType(ultraToolbarsManager1.Tools("Align Left"), StateButtonTool)
            Case HorizontalAlignment.Right
                tool = CType(ultraToolbarsManager1.Tools("Align Right"), StateButtonTool)
            Case HorizontalAlignment.Center
                tool = CType(ultraToolbarsManager1.Tools("Align Center"), StateButtonTool)
        End Select
        ' HorizontalAlignment has only Left, Right and Center, so tool is always set here. The
        ' buttons share the "Alignment" option set with AllowAllUp False, so checking one unchecks
        ' the others.
        tool.Checked = True

        ' Set Undo Last Action
        ultraToolbarsManager1.Tools("Undo").SharedProps.Enabled = Me.richTextBox1.CanUndo

        ultraToolbarsManager1.EventManager.SetEnabled(ToolbarEventIds.ToolValueChanged, True)
        ultraToolbarsManager1.EventManager.SetEnabled(ToolbarEventIds.BeforeToolActivate, True)
    End Sub
#End Region

#Region "Private Methods: (Save)"
    ''' <summary>
    ''' Saves to the known path, or asks for one on the first save. Cancelling the dialog leaves
    ''' FullFileName Nothing.
    ''' </summary>
    Private Sub SaveDocument()
        If Not (FullFileName Is Nothing) Then
            ' Save the current fullfilename
            Me.Save(FullFileName)
        Else
            ' First save attempt has no filename.
            ' Set some of the savefiledialog properties
            Me.saveFileDialog1.FileName = Me.Text
            Me.saveFileDialog1.AddExtension = True
            Me.saveFileDialog1.DefaultExt = "rtf"

            ' Launch save dialog
            If Me.saveFileDialog1.ShowDialog() = DialogResult.OK Then
                Me.Save(Me.saveFileDialog1.FileName)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes RTF, records the path, adds it to the main window's recent-files list and retitles
    ''' the window.
    ''' </summary>
    Private Sub Save(ByVal FileName As String)

        ' FullFileName is set before writing, so later Save clicks skip the dialog and overwrite
        ' this path.
        Me.FullFileName = FileName

        ' Write rich text into file
        Me.richTextBox1.SaveFile(FileName, RichTextBoxStreamType.RichText)

        Dim tool As ListTool
        Dim fileinfo As New System.IO.FileInfo(FileName)

        ' Add the filename to the list of recently used files
        tool = CType(CType(MdiParent, MainForm).ultraToolbarsManager1.Tools("MRUList"), ListTool)

        ' Make sure the fileinfo isn't already there
        If Not tool.ListToolItems.Exists(fileinfo.FullName) Then
            tool.ListToolItems.Insert(0, fileinfo.FullName, fileinfo.Name)
        End If

        ' Set form title to file name
        Me.Text = Me.GetShortFileName(fileinfo.FullName)
    End Sub
    Private Function GetShortFileName(ByVal FileName As String) As String
        ' The name must contain a dot after its last backslash. For "C:\docs\report.rtf",
        ' firstchar is 8 and lastchar is 14, so the result is "report".
        Dim firstchar As Integer = FileName.LastIndexOf("\") + 1
        Dim lastchar As Integer = FileName.LastIndexOf(".")

        Return FileName.Substring(firstchar, lastchar - firstchar)
    End Function
#End Region

#Region "Private Methods: (Spell Checking)"
    Private Sub richTextBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles richTextBox1.MouseDown
        ' Runs for any mouse button. A collapsed caret means a click on a word, so the error under
        ' the pointer is recorded for the context menu's Suggestions, IgnoreAll and
        ' AddToDictionary tools.
        If Me.richTextBox1.SelectionLength = 0 Then
            ' No text is selected - the user is presumably right-clicking to 
            ' bring up a context menu that may include suggested words to 
            ' replace the right-clicked text.
            Me.lastClickedSpellingError = _
                Me.UltraSpellChecker1.GetErrorAtPoint(richTextBox1, New Point(e.X, e.Y))
        Else
            ' Text is selected; discard any previously referenced error since
            ' no text replacement will occur anyway.
            Me.lastClickedSpellingError = Nothing
        End If
    End Sub
    Private Sub ultraToolbarsManager1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles ultraToolbarsManager1.BeforeToolDropdown
        If e.Tool.Key = "SpellCheckingContextMenu" Then
            ' The user wants to pull down the right-click menu that contains
            ' spell checking suggestions.  First, we must clear any previous
            ' suggestions we may have shown the user.
            Dim toolSuggestions As ListTool = CType(ultraToolbarsManager1.Tools("Suggestions"), ListTool)
            ' The list is rebuilt on every dropdown so suggestions from an earlier word never
            ' remain.
            toolSuggestions.ListToolItems.Clear()

            ' If no misspelled word was found at the clicked location, then
            ' lastClickedSpellingError will be null.
            If Not lastClickedSpellingError Is Nothing Then
                ' A misspelled word was found, and lastClickedSpellingError
                ' refers to the first error that was found at the mouse location.
                ' (Note that it is not necessarily the only error.)

                If lastClickedSpellingError.Suggestions.Count = 0 Then
                    ' The error object returned no spelling suggestions; tell
                    ' the user this.
                    toolSuggestions.ListToolItems.Add(Nothing, My.Resources.NoSuggestions).Enabled = False
                Else
                    ' We have suggestions.  Use the ListTool to show these as
                    ' potential replacement words for the misspelled text.  This ensures
                    ' that at most the first n suggestions are shown.
                    Dim i As Integer = 0
                    ' Shows at most MaxSuggestions (5) items. A list of 8 suggestions shows only
                    ' the first 5.
                    While (i < lastClickedSpellingError.Suggestions.Count) AndAlso (i < RTFDocumentForm.MaxSuggestions)
                        toolSuggestions.ListToolItems.Add(Nothing, lastClickedSpellingError.Suggestions.Item(i))
                        i += 1
                    End While
                End If
                ultraToolbarsManager1.Tools("AddToDictionary").SharedProps.Visible = True
                ultraToolbarsManager1.Tools("IgnoreAll").SharedProps.Visible = True
            Else
                ' With no error under the pointer there is no word to add or ignore, so these
                ' tools are hidden.
                ultraToolbarsManager1.Tools("AddToDictionary").SharedProps.Visible = False
                ultraToolbarsManager1.Tools("IgnoreAll").SharedProps.Visible = False
            End If
        End If
    End Sub
#End Region

    Private Sub frmRTFDocument_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Makes the spelling menu the right-click menu of the editor. Its dropdown is filled in
        ' BeforeToolDropdown.
        Me.ultraToolbarsManager1.SetContextMenuUltra(Me.richTextBox1, "SpellCheckingContextMenu")
    End Sub
End Class
