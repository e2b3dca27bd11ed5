Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid
Imports Notes_DataBinding_VB
Imports Xunit

Public Class MultilineEditTests

    <Fact>
    Public Sub EditingANotesCell_WrapsTheTextAtTheCellsWidth()
        Dim form As New frmMain()
        Try
            Dim data As New DataSet()
            data.ReadXml(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Employees.xml"))
            data.Tables(0).Columns.Add("Date", GetType(DateTime))
            GetType(frmMain).GetField("_employeesDataSet", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(form, data)
            form.Show()
            Application.DoEvents()
            form.grdData.ActiveCell = form.grdData.Rows(0).Cells("Notes")
            Assert.True(form.grdData.PerformAction(UltraGridAction.EnterEditMode))
            Application.DoEvents()
            Dim box = form.grdData.Controls.OfType(Of TextBox)().Single()
            Assert.True(box.Multiline)
            Assert.True(box.Width > 250)
            ' "Call the new customers in the east region and send the price list.": the first line of a box this wide
            ' reaches "east" (wrapped at about 90 pixels it would be on the third line).
            Assert.Equal(box.GetPositionFromCharIndex(0).Y, box.GetPositionFromCharIndex(box.Text.IndexOf("east")).Y)
        Finally
            form.Close()
        End Try
    End Sub
End Class
