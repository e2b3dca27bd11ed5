' Tests the spell checking sample form through its buttons, its context menu and its private
' members. The constructor creates a temporary folder, makes it current and shows a new Form1.
' Dispose closes the form, restores the previous folder and deletes the temporary one. Because
' xUnit builds a new instance for each test, each test gets its own UserDictionary.txt. Dialogs
' opened by a modal button click are handled by a timer that ticks while the click blocks, and
' private fields and handlers are reached by reflection.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinSpellChecker
Imports SimpleSpellChecking
Imports Xunit

' Each test runs in a folder of its own: the form's user dictionary file is relative to the current folder.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' The "N" Guid format gives each test instance a folder name of its own under the temp path.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "071-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Field initializers run before the constructor body, so this holds the folder that was
    ''' current before the constructor changed it.
    ''' </summary>
    Private ReadOnly previousFolder As String = Environment.CurrentDirectory
    Private ReadOnly form As Form1

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' The current folder is set before the form is created and shown, so any file the form
        ' uses by relative path resolves inside the test folder.
        Environment.CurrentDirectory = folder
        form = New Form1()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        Environment.CurrentDirectory = previousFolder
        Directory.Delete(folder, True)
    End Sub

    Private Function Field(name As String) As Object
        ' Reads a non-public instance field of the form by name. A misspelt name makes GetField
        ' return Nothing, and the call then throws.
        Return GetType(Form1).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)
    End Function

    Private Sub SetField(name As String, value As Object)
        GetType(Form1).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(form, value)
    End Sub

    ' Clicks the button; any other form it opens is handed to answer (when given) and closed. Returns the number of forms opened.
    Private Function Click(button As UltraButton, Optional answer As Action(Of Form) = Nothing) As Integer
        Dim opened = 0
        Dim closer As New Timer() With {.Interval = 50}
        AddHandler closer.Tick, Sub(s, e)
                                    ' ToList copies OpenForms first, because closing a form while
                                    ' the loop runs would change the collection being enumerated.
                                    For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                        opened += 1
                                        If answer IsNot Nothing Then
                                            answer(open)
                                        Else
                                            open.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            button.PerformClick()
        Finally
            ' Disposing the timer stops it, so it cannot fire during later steps or tests.
            closer.Dispose()
        End Try
        Return opened
    End Function

    Private Shared Sub Answer(dialog As Form, ParamArray texts As String())
        ' Only one level is searched: top-level controls, plus the children of those that have
        ' any. TextBoxes are filled in that order, one text each, and passing more texts than
        ' there are boxes throws.
        Dim boxes = dialog.Controls.Cast(Of Control)().SelectMany(Function(c) If(c.HasChildren, c.Controls.Cast(Of Control)(), {c})).OfType(Of TextBox)().ToList()
        For i = 0 To texts.Length - 1
            boxes(i).Text = texts(i)
        Next
        ' Setting DialogResult on a modal form closes it, which lets the blocked PerformClick
        ' return.
        dialog.DialogResult = DialogResult.OK
    End Sub

    Private Sub Popup()
        ' ContextMenu.OnPopup is protected, so it is invoked by reflection. This raises the Popup
        ' event, and the form's handler fills the menu items without any menu appearing on screen.
        GetType(Menu).Assembly.GetType("System.Windows.Forms.ContextMenu").GetMethod("OnPopup", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.spellingContextMenu, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Load_ListsTheAutoCorrectionsAndUsesTheUserDictionary()
        ' Load lists nine autocorrections, and the other tests use that count as the baseline.
        Assert.Equal(9, form.lvAutoCorrections.Items.Count)
        Assert.Equal("UserDictionary.txt", form.ultraSpellChecker1.UserDictionary)
        Assert.True(form.pnlUserDictionary.Visible)
    End Sub

    ' Presses the button with that text of a shown spell check dialog (closes any other form).
    Private Shared Sub Press(dialog As Form, text As String)
        ' Any form other than the Spelling dialog is closed; a Spelling dialog that is not visible
        ' is left alone.
        If dialog.Text <> "Spelling" Then
            dialog.Close()
        ElseIf dialog.Visible Then
            ' The button is matched by its exact text among the dialog's direct children, and
            ' Single throws if it is not there.
            dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = text).PerformClick()
        End If
    End Sub

    <Fact>
    Public Sub ModalCheck_ChangesEachMisspeltWordToTheDictionarysSuggestion_ThenCloses()
        ' DoEvents lets the checker place its marks before MarkedAt looks for them.
        Application.DoEvents()
        Assert.True(MarkedAt(form.rtbSpellChecked, "sentance"))
        Click(form.btSpellCheckRtbModally, Sub(d) Press(d, "Change"))
        Assert.StartsWith("This sentence has a ", form.rtbSpellChecked.Text)
        Assert.Contains(" misspelled words.", form.rtbSpellChecked.Text)
        Assert.False(MarkedAt(form.rtbSpellChecked, "sentence"))
    End Sub

    ' Whether a red mark lies under the word (the checker draws it over the box, the text keeps its colour).
    Private Shared Function MarkedAt(box As RichTextBox, word As String) As Boolean
        ' Takes the x pixel of the word's first character; a mark counts when a red child control
        ' of the box starts at that same Left.
        Dim x = box.GetPositionFromCharIndex(box.Text.IndexOf(word)).X
        Return box.Controls.Cast(Of Control)().Any(Function(c) c.BackColor = Color.Red AndAlso c.Left = x)
    End Function

    <Fact>
    Public Sub TextBoxCheck_AppliesTheAutoCorrections_ThenFindsNoErrors()
        ' Tab 1 holds the plain text box that is checked as the user types.
        form.ultraTabControl1.SelectedTab = form.ultraTabControl1.Tabs(1)
        Dim titles As New List(Of String)
        Click(form.btSpellCheckTbModally, Sub(d)
                                              titles.Add(d.Text)
                                              d.Close()
                                          End Sub)
        Assert.Equal("A text box is spell checked as you type: writing more here shows it.", form.tbSpellChecked.Text)
        ' The autocorrections fix the text, so no Spelling dialog may open; any other form that
        ' does open is recorded and closed.
        Assert.DoesNotContain("Spelling", titles)
    End Sub

    <Fact>
    Public Sub TextBox_MarksEachMisspeltWordAsYouType()
        form.ultraTabControl1.SelectedTab = form.ultraTabControl1.Tabs(1)
        Application.DoEvents()
        Dim marks = Function() form.tbSpellChecked.Controls.Cast(Of Control)().Where(Function(c) c.BackColor = Color.Red).ToList()
        ' The starting text has two marks. "Teh end" gives one mark at character 0, and "The end"
        ' gives none.
        Assert.Equal(2, marks().Count)
        form.tbSpellChecked.Text = "Teh end"
        Dim mark = marks().Single()
        Assert.Equal(form.tbSpellChecked.GetPositionFromCharIndex(0).X, mark.Left)
        form.tbSpellChecked.Text = "The end"
        Assert.Empty(marks())
    End Sub

    <Fact>
    Public Sub NonModalCheck_StaysOpenUntilClosed_AndAddsAWordToTheUserDictionary()
        form.ultraTabControl1.SelectedTab = form.ultraTabControl1.Tabs(2)
        form.uteSpellChecked.Text = "Teh end."
        form.btSpellCheckUteNonModally.PerformClick()
        ' The non-modal dialog does not block, so PerformClick returns while the dialog is still
        ' open and the flag can be read.
        Assert.True(CBool(Field("isNonModalDialogShowing")))
        Dim dialog = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Text = "Spelling")
        Press(dialog, "Add to Dictionary")
        Assert.False(CBool(Field("isNonModalDialogShowing")))
        Assert.Equal({"Teh"}, form.lbUserDictionary.Items.Cast(Of UltraListViewItem)().Select(Function(i) CStr(i.Value)))
    End Sub

    <Fact>
    Public Sub RightClickingAMisspeltWord_OffersTheDictionarysSuggestions()
        Dim box = form.rtbSpellChecked
        ' The point is two characters into the word and offset by one and two pixels, so the hit
        ' test falls inside the word rather than on its edge.
        Dim p = box.GetPositionFromCharIndex(box.Text.IndexOf("sentance") + 2)
        ' The private MouseDown handler is called directly with a right-button event, as a
        ' right-click would call it, so the popup that follows has a misspelt word to offer
        ' suggestions for.
        GetType(Form1).GetMethod("spellCheckedControl_MouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {box, New MouseEventArgs(MouseButtons.Right, 1, p.X + 1, p.Y + 2, 0)})
        Popup()
        Assert.Equal("sentence", form.spellingContextMenu.MenuItems(0).Text)
        form.spellingContextMenu.MenuItems(0).PerformClick()
        Assert.StartsWith("This sentence has", box.Text)
    End Sub

    <Fact>
    Public Sub GridCheck_IsOfferedForTheCheckedColumn_AndChecksTheCellInEditMode()
        Dim grid = form.ugSpellChecked
        form.ultraTabControl1.SelectedTab = form.ultraTabControl1.Tabs(3)
        ' The spell check button is enabled only while the active cell belongs to the Checked Text
        ' column.
        grid.ActiveCell = grid.Rows(0).Cells("Index")
        Assert.False(form.btSpellCheckUgModally.Enabled)
        grid.ActiveCell = grid.Rows(0).Cells("Checked Text")
        Assert.True(form.btSpellCheckUgModally.Enabled)
        ' Exactly one form opens, and it is closed without an answer. The cell stays in edit mode
        ' with gridEditorTextBox set, and exiting edit mode clears that field.
        Assert.Equal(1, Click(form.btSpellCheckUgModally))
        Assert.True(grid.ActiveCell.IsInEditMode)
        Assert.NotNull(Field("gridEditorTextBox"))
        grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
        Assert.Null(Field("gridEditorTextBox"))
    End Sub

    <Fact>
    Public Sub GridCheck_ChangesTheMisspeltWordOfTheCell()
        Dim grid = form.ugSpellChecked
        form.ultraTabControl1.SelectedTab = form.ultraTabControl1.Tabs(3)
        grid.ActiveCell = grid.Rows(1).Cells("Checked Text")
        Assert.Equal(1, Click(form.btSpellCheckUgModally, Sub(d) Press(d, "Change")))
        grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
        Assert.Equal("Another row of text to check.", grid.Rows(1).Cells("Checked Text").Text)
    End Sub

    <Fact>
    Public Sub AddAndRemoveAutoCorrection()
        ' Answer fills the dialog's boxes in order: the misspelling first, then its replacement.
        Click(form.btAddAutoCorrection, Sub(d) Answer(d, "teh", "the"))
        Dim item = form.lvAutoCorrections.Items.Cast(Of UltraListViewItem)().Single(Function(i) CStr(i.Value) = "teh")
        Assert.Equal("the", DirectCast(Field("autoCorrections"), Hashtable)("teh"))
        form.lvAutoCorrections.SelectedItems.Add(item)
        Click(form.btRemoveAutoCorrection)
        ' Removing the new entry brings the list back to the nine entries loaded at start.
        Assert.Equal(9, form.lvAutoCorrections.Items.Count)
        Assert.False(DirectCast(Field("autoCorrections"), Hashtable).ContainsKey("teh"))
    End Sub

    <Fact>
    Public Sub AddAndRemoveAWordOfTheUserDictionary()
        ' The surrounding spaces are trimmed before the word is listed and written to the file.
        Click(form.btAddToUserDictionary, Sub(d) Answer(d, "  Infragistics "))
        Assert.Equal({"Infragistics"}, File.ReadAllLines("UserDictionary.txt"))
        Dim item = form.lbUserDictionary.Items(0)
        form.lbUserDictionary.SelectedItems.Add(item)
        Click(form.btRemoveFromUserDictionary)
        Assert.Equal(0, form.lbUserDictionary.Items.Count)
        Assert.Empty(File.ReadAllLines("UserDictionary.txt"))
    End Sub

    <Fact>
    Public Sub AnEmptyWord_IsNotAdded()
        ' A word of spaces only is neither listed nor saved, and the dictionary file is never
        ' created.
        Click(form.btAddToUserDictionary, Sub(d) Answer(d, "   "))
        Assert.Equal(0, form.lbUserDictionary.Items.Count)
        Assert.False(File.Exists("UserDictionary.txt"))
    End Sub

    <Fact>
    Public Sub UncheckingTheUserDictionary_TurnsItOffAndHidesItsList()
        form.cbUserDictionary.Checked = False
        Assert.Equal("", form.ultraSpellChecker1.UserDictionary)
        Assert.False(form.pnlUserDictionary.Visible)
    End Sub

    <Fact>
    Public Sub ASavedDictionary_IsListedWhenTheDictionaryIsTurnedOn()
        form.cbUserDictionary.Checked = False
        ' When the file is reloaded, the blank line is skipped and the padded word is trimmed.
        File.WriteAllLines("UserDictionary.txt", {"alpha", " ", " beta "})
        form.cbUserDictionary.Checked = True
        Assert.Equal({"alpha", "beta"}, form.lbUserDictionary.Items.Cast(Of UltraListViewItem)().Select(Function(i) CStr(i.Value)))
    End Sub

    <Fact>
    Public Sub SpellError_ReplacesAKnownMisspelling_CaseSensitively()
        Dim raise = GetType(UltraSpellChecker).GetMethod("OnSpellError", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' The Error arguments are the word, its start index and its end index (inclusive), with no
        ' suggestions. The form's handler replaces a listed misspelling, and matches it only in
        ' the exact case listed.
        Dim known As New SpellErrorEventArgs(New Infragistics.Win.UltraWinSpellChecker.Error("mroe", 0, 3, New String() {}))
        raise.Invoke(form.ultraSpellChecker1, New Object() {known})
        Assert.Equal(SpellErrorAction.Replace, known.Action)
        Assert.Equal("more", known.ReplaceWord)
        Dim capital As New SpellErrorEventArgs(New Infragistics.Win.UltraWinSpellChecker.Error("Mroe", 0, 3, New String() {}))
        raise.Invoke(form.ultraSpellChecker1, New Object() {capital})
        Assert.Equal(SpellErrorAction.Default, capital.Action)
    End Sub

    <Fact>
    Public Sub ContextMenu_OffersAtMostFiveSuggestions_ThenAddAndIgnore()
        ' The error has seven suggestions. The menu shows the first five, then a separator, then
        ' Add to Dictionary at index 6 and Ignore All at index 7.
        SetField("lastClickedError", New Infragistics.Win.UltraWinSpellChecker.Error("wrod", 0, 3, {"word", "wood", "rod", "wrap", "wold", "woad", "prod"}))
        Popup()
        Dim texts = form.spellingContextMenu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text).ToArray()
        Assert.Equal({"word", "wood", "rod", "wrap", "wold", "-", "Add to Dictionary", "Ignore All"}, texts)
        form.spellingContextMenu.MenuItems(7).PerformClick()
        Assert.Contains("wrod", form.ultraSpellChecker1.IgnoredWords)
        form.spellingContextMenu.MenuItems(6).PerformClick()
        Assert.Contains("wrod", form.ultraSpellChecker1.UserDictionaryWords)
        Assert.Equal(1, form.lbUserDictionary.Items.Count)
    End Sub

    <Fact>
    Public Sub ContextMenu_WithoutSuggestions_ShowsADisabledPlaceholder()
        ' With no suggestions, a single disabled placeholder item takes the first place in the
        ' menu.
        SetField("lastClickedError", New Infragistics.Win.UltraWinSpellChecker.Error("qzx", 0, 2, New String() {}))
        Popup()
        Assert.Equal("(no suggestions)", form.spellingContextMenu.MenuItems(0).Text)
        Assert.False(form.spellingContextMenu.MenuItems(0).Enabled)
    End Sub

    <Fact>
    Public Sub ChoosingASuggestion_ReplacesTheMisspelledWord()
        form.rtbSpellChecked.Text = "This sentance is short."
        SetField("lastClickedControl", form.rtbSpellChecked)
        ' In "This sentance is short.", index 5 is the word's first letter and index 12 its last,
        ' so 5 to 12 inclusive spans exactly the eight letters of "sentance".
        SetField("lastClickedError", New Infragistics.Win.UltraWinSpellChecker.Error("sentance", 5, 12, {"sentence"}))
        Popup()
        form.spellingContextMenu.MenuItems(0).PerformClick()
        Assert.Equal("This sentence is short.", form.rtbSpellChecked.Text)
    End Sub

End Class
