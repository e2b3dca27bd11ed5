' Checks that the numeric editor's spin arrows, found as its one child that is not a text box, lie
' entirely left of its text box.
Imports SpinWrap_VB
Imports Xunit

Public Class SpinButtonSideTests

    <Fact>
    Public Sub SpinButtonAlignmentLeft_PutsTheNumericEditorsArrowsLeftOfItsText()
        Using form As New FormSpinWrap()
            form.Show()
            Dim editor = form.ultraNumericEditor1
            Dim arrows = editor.Controls.Cast(Of Control)().Single(Function(c) Not TypeOf c Is TextBoxBase)
            Dim text = editor.Controls.OfType(Of TextBoxBase)().Single()
            Assert.True(arrows.Right <= text.Left)
        End Using
    End Sub

End Class
