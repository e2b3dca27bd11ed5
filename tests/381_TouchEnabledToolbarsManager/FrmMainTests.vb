' Tests FrmMain of the toolbars sample. Load builds the menus and sets both option sets. The first
' option set maps checked indexes 0, 1 and 2 to TouchEnabled True, False and Default. The second
' option set switches the form's touch provider, and the style combo sets the toolbar style. Each
' test shows a fresh form and closes it afterwards.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports TouchEnabledToolBarsManager
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FrmMainTests
    Implements IDisposable

    Private ReadOnly form As New FrmMain()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    <Fact>
    Public Sub Load_BuildsTheMenusAndShowsTheTouchStates()
        Assert.Equal("File", form.UltraToolbarsManager1.Tools("file_menu").SharedProps.Caption)
        Assert.Equal(ToolbarStyle.Office2013, form.UltraToolbarsManager1.Style)
        ' At load the toolbars' option is at index 2 (Default), and the form option is at index 0,
        ' matching a provider that starts enabled.
        Assert.Equal(2, form.UltraOptionSet1.ValueList.SelectedIndex)
        Assert.Equal(0, form.UltraOptionSet2.ValueList.SelectedIndex)
    End Sub

    <Fact>
    Public Sub ToolbarsTouchOption_SetsTheToolbarsTouch()
        form.UltraOptionSet1.CheckedIndex = 0
        Assert.Equal(DefaultableBoolean.True, form.UltraToolbarsManager1.TouchEnabled)
        form.UltraOptionSet1.CheckedIndex = 1
        Assert.Equal(DefaultableBoolean.False, form.UltraToolbarsManager1.TouchEnabled)
        form.UltraOptionSet1.CheckedIndex = 2
        Assert.Equal(DefaultableBoolean.Default, form.UltraToolbarsManager1.TouchEnabled)
    End Sub

    <Fact>
    Public Sub TouchOptions_MakeTheToolbarsLower_AndHigherAgain()
        ' The single top dock area holds the toolbars. Its height at startup is the touch height,
        ' because Default follows the enabled provider.
        Dim top = form.Controls.OfType(Of UltraToolbarsDockArea)().Single(Function(a) a.DockedPosition = DockedPosition.Top)
        Dim touchHeight = top.Height
        form.UltraOptionSet1.CheckedIndex = 1
        ' Pumps messages so the dock area lays itself out again before its height is read.
        Application.DoEvents()
        Assert.True(top.Height < touchHeight)
        form.UltraOptionSet1.CheckedIndex = 0
        Application.DoEvents()
        Assert.Equal(touchHeight, top.Height)
        ' Default: the toolbars follow the form's touch provider.
        form.UltraOptionSet1.CheckedIndex = 2
        ' Index 1 on the form option disables the provider, so the toolbars shrink although their
        ' own option is Default.
        form.UltraOptionSet2.CheckedIndex = 1
        Application.DoEvents()
        Assert.True(top.Height < touchHeight)
    End Sub

    <Fact>
    Public Sub FormTouchOption_SwitchesTheTouchProvider()
        form.UltraOptionSet2.CheckedIndex = 1
        Assert.False(form.UltraTouchProvider1.Enabled)
        form.UltraOptionSet2.CheckedIndex = 0
        Assert.True(form.UltraTouchProvider1.Enabled)
    End Sub

    <Fact>
    Public Sub StyleList_SetsTheToolbarsStyle()
        Dim styles = DirectCast(form.UltraToolbarsManager1.Tools("ComboBoxTool1"), ComboBoxTool)
        ' Index 1 maps to Office2010 and index 3 to Default; the other indexes aren't checked
        ' here.
        styles.SelectedIndex = 1
        Assert.Equal(ToolbarStyle.Office2010, form.UltraToolbarsManager1.Style)
        styles.SelectedIndex = 3
        Assert.Equal(ToolbarStyle.Default, form.UltraToolbarsManager1.Style)
    End Sub
End Class
