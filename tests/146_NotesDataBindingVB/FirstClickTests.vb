Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid
Imports Notes_DataBinding_VB
Imports Xunit

Public Class FirstClickTests

    ' Scrolled down with the first row active (the binding's position), a press on Buchanan focuses the grid and edits Buchanan (not the first row, scrolled back to the top).
    <Fact>
    Public Sub FirstPressAfterScrolling_EditsTheRowPressed()
        Dim form As New frmMain()
        Try
            Dim data As New DataSet()
            data.ReadXml(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Employees.xml"))
            data.Tables(0).Columns.Add("Date", GetType(DateTime))
            GetType(frmMain).GetField("_employeesDataSet", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(form, data)
            form.Show()
            Application.DoEvents()
            Dim grid As UltraGrid = form.grdData
            Dim bar As VScrollBar = grid.Controls.OfType(Of VScrollBar)().Single()
            bar.Value = bar.Maximum - bar.LargeChange + 1
            Application.DoEvents()
            Assert.Same(grid.Rows(0), grid.ActiveRow)
            Dim buchanan As UltraGridRow = grid.Rows.Cast(Of UltraGridRow)().Single(Function(r) CStr(r.Cells("LastName").Value) = "Buchanan")
            Dim cell As Drawing.Rectangle = buchanan.Cells("LastName").GetUIElement(Nothing, Nothing).Rect
            ' The press as the window system sends it: WM_LBUTTONDOWN with the point.
            Dim press As Message = Message.Create(grid.Handle, &H201, New IntPtr(1), New IntPtr(((cell.Y + 5) << 16) Or (cell.X + 5)))
            GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {press})
            grid.Capture = False
            Assert.Same(buchanan, grid.ActiveRow)
            Assert.True(buchanan.Cells("LastName").IsInEditMode)
        Finally
            form.Close()
        End Try
    End Sub
End Class
