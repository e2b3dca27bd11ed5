' Tests the fixed-column sample through a Run helper that shows SampleForm, pumps messages, passes
' the first band's columns and closes the form in Finally. Member reads the designer controls
' through their non-public properties. The tests cover the columns fixed at load and the option
' sets that reflect them, and how the Left, Right and Default choices rewrite Header.Fixed,
' FixOnRight and VisiblePosition. They also check that resizing turns AutoFit off and where the
' fixed columns land on screen.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' GetProperty returns Nothing when no non-public instance property has that name, so the
    ''' GetValue call then throws NullReferenceException; a value that is not a T throws
    ''' InvalidCastException.
    ''' </summary>
    Private Shared Function Member(Of T)(form As Form, name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form, Nothing), T)
    End Function

    Private Shared Sub Run(test As Action(Of SampleForm, ColumnsCollection))
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            test(form, Member(Of UltraGrid)(form, "ultraGrid1").DisplayLayout.Bands(0).Columns)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_FixesTheCodeLeftAndTheElectricityRight_AndTheOptionSetsFollow()
        Run(Sub(form, cols)
                Assert.True(cols("CountryCode").Header.Fixed)
                Assert.Equal(0, cols("CountryCode").Header.VisiblePosition)
                Assert.Equal(DefaultableBoolean.True, cols("ElectricityProduction").Header.FixOnRight)
                Assert.Equal("Left", Member(Of UltraOptionSet)(form, "optionCode").Value)
                Assert.Equal("Right", Member(Of UltraOptionSet)(form, "optionElectricityProduction").Value)
                Assert.False(cols("BirthRate").Header.Fixed)
            End Sub)
    End Sub

    <Fact>
    Public Sub OptionLeftOrRight_FixesThatColumnOnThatSide()
        Run(Sub(form, cols)
                Member(Of UltraOptionSet)(form, "optionBirthRate").Value = "Right"
                Assert.True(cols("BirthRate").Header.Fixed)
                Assert.Equal(DefaultableBoolean.True, cols("BirthRate").Header.FixOnRight)
                Member(Of UltraOptionSet)(form, "optionBirthRate").Value = "Left"
                ' Moving from Right to Left sets FixOnRight to an explicit False rather than to
                ' the Default that the Default choice uses.
                Assert.Equal(DefaultableBoolean.False, cols("BirthRate").Header.FixOnRight)
            End Sub)
    End Sub

    <Fact>
    Public Sub OptionDefault_UnfixesTheColumnAndPutsItBackInItsSlot()
        Run(Sub(form, cols)
                Member(Of UltraOptionSet)(form, "optionElectricityProduction").Value = "Default"
                Dim header = cols("ElectricityProduction").Header
                Assert.False(header.Fixed)
                Assert.Equal(DefaultableBoolean.Default, header.FixOnRight)
                ' Once unfixed, the header is expected back at VisiblePosition 3 rather than
                ' staying at the right edge.
                Assert.Equal(3, header.VisiblePosition)
            End Sub)
    End Sub

    <Fact>
    Public Sub Resize_OutsideMaximized_TurnsAutoFitOff()
        Run(Sub(form, cols)
                ' Xvfb has no window manager to maximize the window, so only the other branch is reachable here.
                Dim layout = Member(Of UltraGrid)(form, "ultraGrid1").DisplayLayout
                layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
                ' Narrowing the form by 10 pixels raises a resize while the window is not
                ' maximized, and AutoFitStyle is then expected to be None.
                form.Width -= 10
                Assert.Equal(AutoFitStyle.None, layout.AutoFitStyle)
            End Sub)
    End Sub

    <Fact>
    Public Sub FixedColumns_ShowAtTheirEdgeOfTheGrid()
        Run(Sub(form, cols)
                Dim grid = Member(Of UltraGrid)(form, "ultraGrid1")
                Member(Of UltraOptionSet)(form, "optionBirthRate").Value = "Right"
                Member(Of UltraOptionSet)(form, "optionName").Value = "Left"
                Application.DoEvents()
                ' Where the grid lays each column's cells out (the sample's table may be empty here).
                Dim bounds = DirectCast(GetType(UltraGrid).GetMethod("GetCellBounds", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {grid.DisplayLayout.Bands(0), 0, True}), List(Of KeyValuePair(Of UltraGridColumn, Rectangle)))
                Dim rect = Function(key As String) bounds.Single(Function(b) b.Key Is cols(key)).Value
                ' The columns fixed on the left lead the line; those fixed on the right end it, inside the grid, while the others scroll past.
                Assert.True(rect("CountryCode").X < rect("Region").X AndAlso rect("CountryName").X < rect("Region").X)
                ' The right-fixed ElectricityProduction ends exactly at the client width, and
                ' BirthRate, set to Right just above, sits directly to its left with no gap.
                Assert.Equal(grid.ClientSize.Width, rect("ElectricityProduction").Right)
                Assert.Equal(rect("ElectricityProduction").X, rect("BirthRate").Right)
            End Sub)
    End Sub

End Class
