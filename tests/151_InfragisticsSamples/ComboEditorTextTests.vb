' Opens the sample form from the Images folder and checks the combo in the explorer bar's second
' group: both its text and the display text of each of its five items.
Imports System.IO
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class ComboEditorTextTests

    ' The Modify group's combo, bound to the computers without a display member, lists them by their first field.
    <Fact>
    Public Sub ModifyGroupCombo_ListsTheComputers()
        ' The form is started from the Images output folder, and the old working folder is
        ' restored in Finally so later tests see the usual one.
        Dim previous = Environment.CurrentDirectory
        Environment.CurrentDirectory = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Images")
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim bar = DirectCast(GetType(SampleForm).GetField("ultraExplorerBar1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(form), UltraExplorerBar)
            Dim combo = bar.Groups(1).Container.Controls.OfType(Of UltraComboEditor)().Single()
            Assert.Equal("IBM", combo.Text)
            Assert.Equal({"IBM", "SONY", "Apple", "DELL", "Toshiba"}, combo.Items.Cast(Of Infragistics.Win.ValueListItem)().Select(Function(i) i.DisplayText).ToArray())
        Finally
            form.Close()
            Environment.CurrentDirectory = previous
        End Try
    End Sub

End Class
