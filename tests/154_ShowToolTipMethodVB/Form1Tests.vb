' The tooltip sample form has two tooltip managers. ultraToolTipManager1 covers eight labels and
' is disabled, yet hovering a label still shows its tip. ultraToolTipManagerInstructions covers
' the instructions label. Hover raises the protected hover event by reflection. Run shows the
' form, pumps messages, and hides the first manager's tip before closing.
Imports System.Reflection
Imports Infragistics.Win.Misc
Imports ShowToolTip_Method_VB
Imports Xunit

Public Class Form1Tests

    Private Shared Sub Hover(label As UltraLabel)
        ' OnMouseHover is protected on Control, so it is invoked by reflection with empty event
        ' arguments, as a real hover raises it.
        GetType(Control).GetMethod("OnMouseHover", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(label, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub Run(test As Action(Of Form1))
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            test(form)
        Finally
            ' Only the first manager's tip is hidden here; the instructions test hides its own.
            form.ultraToolTipManager1.HideToolTip()
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_DisablesHoverTips_AndGivesEachLabelItsTitleAndTwoLines()
        Run(Sub(form)
                Assert.False(form.ultraToolTipManager1.Enabled)
                Dim info = form.ultraToolTipManager1.GetUltraToolTip(form.lblShowToolTip4)
                Assert.Equal(form.lblShowToolTip4.Text, info.ToolTipTitle)
                ' The tip's title is the label's own text, and its text is two resource strings
                ' joined by a line break.
                Assert.Equal(ShowToolTip_Method_VB.My.Resources.Tooltip4Append1 & Environment.NewLine & ShowToolTip_Method_VB.My.Resources.Tooltip4Append2, info.ToolTipText)
                Assert.True(form.ultraToolTipManagerInstructions.Enabled)
                Assert.StartsWith("Hover the mouse", form.ultraToolTipManagerInstructions.GetUltraToolTip(form.lblInstructions).ToolTipText)
            End Sub)
    End Sub

    <Fact>
    Public Sub EachLabelHasItsOwnTipText()
        Run(Sub(form)
                Dim labels = {form.lblShowToolTip1, form.lblShowToolTip2, form.lblShowToolTip3, form.lblShowToolTip4,
                              form.lblShowToolTip5, form.lblShowToolTip6, form.lblShowToolTip7, form.lblShowToolTip8}
                Dim texts = labels.Select(Function(l) form.ultraToolTipManager1.GetUltraToolTip(l).ToolTipText).ToList()
                ' Eight distinct texts for eight labels means no two labels share a tip.
                Assert.Equal(8, texts.Distinct().Count())
                Assert.All(texts, Sub(t) Assert.Contains(Environment.NewLine, t))
            End Sub)
    End Sub

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    <InlineData(4)>
    <InlineData(5)>
    <InlineData(6)>
    <InlineData(7)>
    <InlineData(8)>
    Public Sub HoveringALabel_ShowsItsTip(index As Integer)
        Run(Sub(form)
                ' The label is looked up by name among the form's direct controls, so each of the
                ' eight labels must sit on the form itself and not inside a container.
                Dim label = DirectCast(form.Controls("lblShowToolTip" & index), UltraLabel)
                Assert.False(form.ultraToolTipManager1.IsToolTipVisible())
                Hover(label)
                Assert.True(form.ultraToolTipManager1.IsToolTipVisible())
            End Sub)
    End Sub

    <Fact>
    Public Sub HoveringTheInstructions_ShowsTheirTipByItself()
        Run(Sub(form)
                Hover(form.lblInstructions)
                Assert.True(form.ultraToolTipManagerInstructions.IsToolTipVisible())
                form.ultraToolTipManagerInstructions.HideToolTip()
            End Sub)
    End Sub

    <Fact>
    Public Sub ATipShownOverItsLabel_StaysWhileThePointerIsOnTheLabel_AndGoesWhenItLeaves()
        Run(Sub(form)
                Dim label = form.lblShowToolTip3
                Dim leave = GetType(Control).GetMethod("OnMouseLeave", BindingFlags.Instance Or BindingFlags.NonPublic)
                ' The cursor starts at the label's centre, so the first leave finds the pointer
                ' still over the label. Moving it near the form's bottom right corner makes the
                ' second leave a real exit.
                Cursor.Position = label.PointToScreen(New Point(label.Width \ 2, label.Height \ 2))
                Hover(label)
                ' Shown at the label's top-left corner, the tip lies under the pointer: Mono's tip window takes the pointer off the label.
                leave.Invoke(label, New Object() {EventArgs.Empty})
                Assert.True(form.ultraToolTipManager1.IsToolTipVisible())
                Cursor.Position = form.PointToScreen(New Point(form.ClientSize.Width - 2, form.ClientSize.Height - 2))
                leave.Invoke(label, New Object() {EventArgs.Empty})
                Assert.False(form.ultraToolTipManager1.IsToolTipVisible())
            End Sub)
    End Sub

End Class
