' Checks that clicking the right-to-left button while the pointer is over the label's box sets the
' label to RightToLeft.Yes and invalidates it at once. OnMouseEnter is invoked by reflection on
' the label's parent, and an Invalidated handler records the redraw request.
Imports System.Reflection
Imports Xunit

Public Class LabelRedrawTests

    <Fact>
    Public Sub TheLabelBoxsRightToLeftButton_DrawsTheLabelAnewAtOnce()
        Dim form As New Global.RightToLeftDemo.RightToLeftDemo()
        Try
            form.Show()
            Dim label = form.Controls.Find("ultraLabel1", True).Single()
            ' The pointer enters the label's box: its right-to-left buttons show there.
            GetType(Control).GetMethod("OnMouseEnter", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(label.Parent, {EventArgs.Empty})
            Dim redrawn = False
            AddHandler label.Invalidated, Sub(s, e) redrawn = True
            DirectCast(form.Controls.Find("btnRight", True).Single(), Button).PerformClick()
            Assert.Equal(RightToLeft.Yes, label.RightToLeft)
            Assert.True(redrawn)
        Finally
            form.Close()
        End Try
    End Sub

End Class
