Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The form's column chooser list and the grid's own chooser pop-up (its header button) each follow a column
' hidden or shown through the other, or by code (what a header dragged onto a chooser does).
Public Class ColumnChooserSyncTests

    <Fact>
    Public Sub ColumnChooser_FormListAndGridPopupFollowEachOther()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnChooser = OpenSample(Of frmColumnChooser)(explorer, "ColumnChooser", New List(Of String))
            Dim formList As CheckedListBox = Field(Of UltraGridColumnChooser)(form, "ultraGridColumnChooser1").Controls.OfType(Of CheckedListBox)().Single()
            form.UltraGrid1.ShowColumnChooser()
            Dim popup As ColumnChooserDialog = Application.OpenForms.OfType(Of ColumnChooserDialog)().Single()
            Dim popupList As CheckedListBox = popup.ColumnChooserControl.Controls.OfType(Of CheckedListBox)().Single()
            popupList.SetItemChecked(popupList.Items.IndexOf("Country"), False)
            WaitUntilChecked(formList, "Country", False)
            formList.SetItemChecked(formList.Items.IndexOf("Country"), True)
            WaitUntilChecked(popupList, "Country", True)
            form.UltraGrid1.DisplayLayout.Bands(0).Columns("Region").Hidden = True
            WaitUntilChecked(popupList, "Region", False)
            WaitUntilChecked(formList, "Region", False)
            popup.Dispose()
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ''' <summary>Lets the messages run until the list's item shows the check (fails after 20 seconds).</summary>
    Friend Shared Sub WaitUntilChecked(ByVal list As CheckedListBox, ByVal caption As String, ByVal check As Boolean)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until list.GetItemChecked(list.Items.IndexOf(caption)) = check OrElse watch.Elapsed.TotalSeconds > 20
            Application.DoEvents()
        Loop
        Assert.Equal(check, list.GetItemChecked(list.Items.IndexOf(caption)))
    End Sub

End Class
