Imports Layout_Initialization
Imports Xunit

' At start the grid is as wide as the form, whatever the form's auto-scaling made of its size, so its scroll bar shows.
Public Class StartSizeTests

    <Fact>
    Public Sub AtStart_TheGridFitsTheFormsWidth()
        Dim form As New Form1()
        Try
            form.Show()
            Assert.Equal(0, form.UltraGrid1.Left)
            Assert.Equal(form.DisplayRectangle.Width, form.UltraGrid1.Width)
        Finally
            form.Close()
        End Try
    End Sub

End Class
