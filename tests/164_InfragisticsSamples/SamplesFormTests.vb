' Checks how twelve radio buttons, named by box letter A–C and row number 1–4, are grouped: by box
' at first, or by row when the group-manager checkbox is checked. Find and Button look controls up
' by name across the whole form. CheckedNames lists the checked buttons in a fixed box-then-row
' order, and every test compares against that list. Click raises the protected OnClick as a user
' click would, which is not the same as setting Checked. Run shows the form, runs one test and
' closes it even when an assertion throws.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    ''' <summary>
    ''' Single throws when the name matches no control or several, and DirectCast throws on a
    ''' control of another type.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Function Button(form As Form, name As String) As UltraRadioButton
        Return Find(Of UltraRadioButton)(form, "ultraRadioButton" & name)
    End Function

    Private Shared Function CheckedNames(form As Form) As String
        ' Boxes are the outer loop and rows the inner one, so the order is A1 A2 A3 A4 B1 … C4.
        ' With A1, B1 and C1 checked the result is "A1 B1 C1".
        Dim names = From g In "ABC" From r In "1234" Let n = g & r Where Button(form, n).Checked Select n
        ' No checked buttons gives an empty string, which the AllowAllUp test compares against "".
        Return String.Join(" ", names)
    End Function

    Private Shared Sub Click(button As UltraRadioButton)
        ' OnClick is protected, so reflection invokes it. This runs the control's click handling,
        ' which decides whether a checked button stays checked.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(button, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub Run(test As Action(Of SamplesForm))
        Dim form As New SamplesForm()
        Try
            form.Show()
            test(form)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_GroupsByBox_WithTheFirstOfEachBoxChecked_AndTheBoxesTinted()
        Run(Sub(form)
                Assert.Equal("A1 B1 C1", CheckedNames(form))
                ' The tint alphas are 51 and 153 out of 255, which is 20 % for box A and 60 % for
                ' box C.
                Assert.Equal(Color.FromArgb(51, 0, 153, 204), Find(Of UltraGroupBox)(form, "ultraGroupBoxA").Appearance.BackColor)
                Assert.Equal(Color.FromArgb(153, 0, 153, 204), Find(Of UltraGroupBox)(form, "ultraGroupBoxC").Appearance.BackColor)
                Assert.True(Button(form, "B2").UseAppStyling)
                ' While buttons are grouped by box, no GroupManager is assigned.
                Assert.Null(Button(form, "A1").GroupManager)
            End Sub)
    End Sub

    <Fact>
    Public Sub GroupManager_GroupsByRow_WithEachRowsAButtonChecked()
        Run(Sub(form)
                Find(Of UltraCheckEditor)(form, "chkGroupManager").Checked = True
                ' Grouped by row, the A button of each of the four rows starts checked.
                Assert.Equal("A1 A2 A3 A4", CheckedNames(form))
                ' A2 and C2 share row 2's manager, and A1 and A2 sit in different rows, so they
                ' have different managers.
                Assert.Same(Button(form, "A2").GroupManager, Button(form, "C2").GroupManager)
                Assert.NotSame(Button(form, "A1").GroupManager, Button(form, "A2").GroupManager)
                ' Row 4's tint has alpha 204, which is 80 % of 255.
                Assert.Equal(Color.FromArgb(204, 0, 153, 204), Button(form, "B4").Appearance.BackColor)
                Assert.True(Find(Of UltraCheckEditor)(form, "chkAllowAllUp").Enabled)

                ' Checking C2 unchecks the other button of its row only.
                Button(form, "C2").Checked = True
                ' Only A2 gives way; the list keeps box order, so C2 comes last.
                Assert.Equal("A1 A3 A4 C2", CheckedNames(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub LeavingTheGroupManager_GroupsByBoxAgain_AndDisablesAllowAllUp()
        Run(Sub(form)
                Dim manager = Find(Of UltraCheckEditor)(form, "chkGroupManager")
                manager.Checked = True
                Button(form, "C2").Checked = True
                ' Grouping goes back to boxes. Box C's checked button becomes C1 again, even
                ' though C2 was checked while grouped by row.
                manager.Checked = False
                Assert.Equal("A1 B1 C1", CheckedNames(form))
                ' Leaving the group manager unchecks AllowAllUp as well as disabling it.
                Assert.False(Find(Of UltraCheckEditor)(form, "chkAllowAllUp").Checked)
                Assert.False(Find(Of UltraCheckEditor)(form, "chkAllowAllUp").Enabled)
                ' Color.Empty shows that the row tint is removed from the buttons.
                Assert.Equal(Color.Empty, Button(form, "B4").Appearance.BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub AllowAllUp_LeavesEveryRowEmpty_AndAClickUnchecksACheckedButton()
        Run(Sub(form)
                Find(Of UltraCheckEditor)(form, "chkGroupManager").Checked = True
                ' Turning AllowAllUp on unchecks every button in every row.
                Find(Of UltraCheckEditor)(form, "chkAllowAllUp").Checked = True
                Assert.Equal("", CheckedNames(form))
                Click(Button(form, "B3"))
                Assert.Equal("B3", CheckedNames(form))
                ' Only with AllowAllUp can a click uncheck the checked button; compare the test
                ' without it below.
                Click(Button(form, "B3"))
                Assert.Equal("", CheckedNames(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub LeavingTheGroupManagerWithAllowAllUp_ChecksTheFirstOfEachBox()
        Run(Sub(form)
                Dim manager = Find(Of UltraCheckEditor)(form, "chkGroupManager")
                manager.Checked = True
                Find(Of UltraCheckEditor)(form, "chkAllowAllUp").Checked = True
                ' Even when every row was empty, going back to boxes checks the first button of
                ' each box.
                manager.Checked = False
                Assert.Equal("A1 B1 C1", CheckedNames(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub WithoutAllowAllUp_AClickKeepsTheButtonChecked()
        Run(Sub(form)
                Find(Of UltraCheckEditor)(form, "chkGroupManager").Checked = True
                ' Without AllowAllUp, clicking an already checked button leaves it checked.
                Click(Button(form, "A1"))
                Assert.True(Button(form, "A1").Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub StylingCheckBox_TurnsAppStylingOffAndOn()
        Run(Sub(form)
                Dim styling = Find(Of UltraCheckEditor)(form, "chkUseStyling")
                ' The checkbox works inverted: checked turns app styling off on buttons and boxes.
                styling.Checked = True
                Assert.False(Button(form, "C3").UseAppStyling)
                Assert.False(Find(Of UltraGroupBox)(form, "ultraGroupBoxB").UseAppStyling)
                styling.Checked = False
                Assert.True(Button(form, "C3").UseAppStyling)
            End Sub)
    End Sub

End Class
