Imports System.Reflection
Imports Basic_Features_VB
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

''' <summary>
''' In the ExplorerBar style the Layout tab's settings lay the groups out at once: the designer's two
''' columns put Contacts beside Calendar below Mail (which spans both), and a top margin around the groups moves them down.
''' </summary>
Public Class LayoutSettingsTests

    Private Shared Sub Scroll(trackBar As TrackBar, value As Integer)
        trackBar.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(trackBar, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub ClickAt(bar As UltraExplorerBar, x As Integer, y As Integer)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    ''' <summary>Mail's header (24) and its three lines (22 each, 8 of margin) end at 98; Contacts' header lies in the right column below.</summary>
    <Fact>
    Public Sub ColumnsAndMargins_MoveTheGroupHeadersAtOnce()
        Using form As New Form1()
            form.Show()
            Dim bar = DirectCast(form.Controls.Find("ultraExplorerBar1", True).Single(), UltraExplorerBar)
            DirectCast(form.Controls.Find("coStyle", True).Single(), ComboBox).Text = "ExplorerBar"
            Application.DoEvents()

            ClickAt(bar, bar.ClientSize.Width * 3 \ 4, 98 + 12)
            Assert.False(bar.Groups(2).Expanded)
            Assert.True(bar.Groups(1).Expanded)

            DirectCast(form.Controls.Find("coMargins", True).Single(), ComboBox).SelectedIndex = 0
            Scroll(DirectCast(form.Controls.Find("tbTopMargin", True).Single(), TrackBar), 30)
            ClickAt(bar, bar.ClientSize.Width * 3 \ 4, 30 + 98 + 12)
            Assert.True(bar.Groups(2).Expanded)
            form.Close()
        End Using
    End Sub

End Class
