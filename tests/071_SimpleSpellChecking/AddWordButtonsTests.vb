Imports System.IO
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinListView
Imports SimpleSpellChecking
Imports Xunit

' The user dictionary's Add... dialog shows its OK and Cancel buttons; OK adds the typed word, Cancel adds nothing.
Public Class AddWordButtonsTests

    ' Whether the control lies wholly inside each parent's client area up to the dialog, so the user sees it.
    Private Shared Function Shows(control As Control, dialog As Form) As Boolean
        Dim c = control
        While c IsNot dialog
            If Not c.Visible OrElse Not c.Parent.ClientRectangle.Contains(c.Bounds) Then Return False
            c = c.Parent
        End While
        Return True
    End Function

    ' Presses the form's Add... button, types the word into the dialog and presses the dialog's button with that text.
    ' Returns whether the dialog showed both its OK and Cancel buttons.
    Private Shared Function AddWord(form As Form1, word As String, press As String) As Boolean
        Dim shown = False
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub(s, e)
                                   Dim dialog = Application.OpenForms.OfType(Of AddWordDialog)().FirstOrDefault(Function(d) d.Visible)
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   Dim buttons = dialog.Controls.Find("ultraGroupBox1", False).Single().Controls.OfType(Of UltraButton)().ToList()
                                   shown = buttons.Count = 2 AndAlso buttons.All(Function(b) Shows(b, dialog))
                                   dialog.Controls.Find("tbNewWord", True).Single().Text = word
                                   buttons.Single(Function(b) b.Text = press).PerformClick()
                                   If dialog.Visible Then dialog.Close()
                               End Sub
        timer.Start()
        Try
            form.btAddToUserDictionary.PerformClick()
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function

    <Fact>
    Public Sub TheAddWordDialog_ShowsOkAndCancel_OkAddsTheWord_CancelAddsNothing()
        Dim folder = Path.Combine(Path.GetTempPath(), "071-" & Guid.NewGuid().ToString("N"))
        Dim previousFolder = Environment.CurrentDirectory
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        Dim form As New Form1()
        Try
            form.Show()
            Assert.True(AddWord(form, "Infragistics", "OK"))
            Assert.True(AddWord(form, "Mono", "Cancel"))
            Assert.Equal({"Infragistics"}, form.lbUserDictionary.Items.Cast(Of UltraListViewItem)().Select(Function(i) CStr(i.Value)))
            Assert.Equal({"Infragistics"}, File.ReadAllLines("UserDictionary.txt"))
        Finally
            form.Close()
            Environment.CurrentDirectory = previousFolder
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
