' Checks Form1's grid spelling end to end. The test runs inside a fresh temporary working folder,
' opens the fourth tab and puts the first row's "Checked Text" cell into edit mode. It reads the
' non-public gridEditorTextBox field to reach the text box that edits the cell and looks for a red
' child control at the x position of "Teh". It then delivers a right mouse press there, raises the
' context menu's popup handler and expects a "Th" item.
Imports System.IO
Imports System.Reflection
Imports SimpleSpellChecking
Imports Xunit

Public Class GridSpellingTests

    <Fact>
    Public Sub ACellInEditMode_MarksItsMisspeltWord_AndARightClickOffersSuggestions()
        Dim folder = Path.Combine(Path.GetTempPath(), "071-" & Guid.NewGuid().ToString("N"))
        Dim previousFolder = Environment.CurrentDirectory
        Directory.CreateDirectory(folder)
        ' The working folder changes before Form1 is created, so any relative path the form uses
        ' resolves inside this throwaway folder, which the finally block deletes.
        Environment.CurrentDirectory = folder
        Dim form As New Form1()
        Try
            form.Show()
            form.ultraTabControl1.SelectedTab = form.ultraTabControl1.Tabs(3)
            Dim grid = form.ugSpellChecked
            grid.ActiveCell = grid.Rows(0).Cells("Checked Text")
            grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
            Application.DoEvents()
            Dim box = DirectCast(GetType(Form1).GetField("gridEditorTextBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), TextBox)
            ' "Teh grid cell is spell checked when it is edited.": a red line lies under "Teh".
            Dim p = box.GetPositionFromCharIndex(box.Text.IndexOf("Teh"))
            Assert.Contains(box.Controls.Cast(Of Control)(), Function(c) c.BackColor = Color.Red AndAlso c.Left = p.X)
            ' A right click on it shows the form's spelling menu with the dictionary's suggestions.
            Assert.Same(form.spellingContextMenu, box.ContextMenu)
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {New MouseEventArgs(MouseButtons.Right, 1, p.X + 2, p.Y + 2, 0)})
            ' Raising OnPopup directly lets the test read the menu's items without the menu ever
            ' being displayed.
            GetType(Menu).Assembly.GetType("System.Windows.Forms.ContextMenu").GetMethod("OnPopup", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.spellingContextMenu, New Object() {EventArgs.Empty})
            Assert.Contains(form.spellingContextMenu.MenuItems.Cast(Of MenuItem)(), Function(m) m.Text = "Th")
        Finally
            form.Close()
            Environment.CurrentDirectory = previousFolder
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
