' Tests non-form parts of the explorer directly, without showing any window. The drawing tests
' build the Infragistics objects by hand, call FillSceneGraph or RenderAnnotation on an empty
' SceneGraph, and check the emitted primitives by position and type. The other tests call the
' catalogue lookup, the shared chart data, the label renderer and the shape types and compare the
' results with values worked out from their inputs. The shape file test round-trips through a
' temporary file that it deletes in Finally.
Imports System.IO
Imports ChartSamplesExplorerVB.Customization
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.Win.UltraWinChart
Imports Xunit

Public Class ProgramClassTests

    <Fact>
    Public Sub ActivateSampleNode_ThrowsForAnIdNotInTheCatalogue()
        ' Assert.Throws matches the exact type, so this requires a plain Exception, not a
        ' subclass, and the message must quote the id exactly as given.
        Dim e = Assert.Throws(Of Exception)(Sub() Config.ActivateSampleNode("NoSuchSample", New Form()))
        Assert.Equal("The attribute 'id' with a value of 'NoSuchSample' was not found in the XML document.", e.Message)
    End Sub

    <Fact>
    Public Sub ActivateSampleNode_DoesNothingWithoutADockedExplorerBar()
        Using form As New Form()
            ' RadarChart is a known id, so the lookup succeeds; with no explorer bar docked on the
            ' form, the call must neither throw nor add controls.
            Config.ActivateSampleNode("RadarChart", form)
            Assert.Empty(form.Controls)
        End Using
    End Sub

    <Fact>
    Public Sub ChartDataSet_HoldsTheRowsOfTheChartDataFile()
        Dim bars = Config.ChartDataSet.BarColumnData
        ' The column order is compared, not only the set of names.
        Assert.Equal(New String() {"Week#", "ActiveX", "Java", "NET"}, bars.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray())
        Assert.Equal("Week 1", bars.Rows(0)("Week#"))
        ' Java is typed Integer, so its values come through as numbers rather than as text.
        Assert.Equal(GetType(Integer), bars.Columns("Java").DataType)
        Assert.Equal(6, Config.ChartDataSet._3LinesDataAdapter.Rows.Count)
    End Sub

    <Fact>
    Public Sub MyLayer_DrawsItsLegendRightOfTheGrid()
        Dim core As New ChartCore()
        ' The grid ends at x 510 (10 + 500), and the outer bound is 800 by 400. The expected
        ' legend box at (555, 20), sized 240 by 360, therefore ends at x 795 and y 380: 5 pixels
        ' inside the right edge and 20 inside the bottom.
        core.GridLayerBounds = New Rectangle(10, 10, 500, 300)
        core.GetBorderLayer().OuterBound = New Rectangle(0, 0, 800, 400)
        Dim layer As New MyLayer()
        layer.ChartComponent = New UltraChart() With {.ChartType = ChartType.ColumnChart}
        layer.ChartCore = core
        layer.OuterBound = New Rectangle(0, 0, 800, 400)
        Dim scene As New SceneGraph()

        ' FillSceneGraph is called once, on an empty scene, after every property the layer uses
        ' has been set.
        layer.FillSceneGraph(scene)

        ' Clip reset, legend box, two swatches with their texts.
        Assert.Equal(6, scene.Count)
        ' Primitives are checked by position, so inserting one before the last would shift these
        ' indices.
        Assert.True(DirectCast(scene(0), GraphicsContext).ClipReset)
        Assert.Equal(New Rectangle(555, 20, 240, 360), DirectCast(scene(1), Box).rect)
        Assert.Equal("Plotted on Y axis", DirectCast(scene(3), Text).text)
        ' The second swatch, at index 4, is hatched, and its text at index 5 is drawn red; the
        ' first swatch at index 2 is not checked.
        Assert.Equal(PaintElementType.Hatch, scene(4).PE.ElementType)
        Assert.Equal(Color.Red, DirectCast(scene(5), Text).labelStyle.FontColor)
    End Sub

    <Theory>
    <InlineData(PsychologicalState.Elation, GetType(Wedge))>
    <InlineData(PsychologicalState.Tension, GetType(Box))>
    <InlineData(PsychologicalState.Apathy, GetType(Line))>
    Public Sub MrAnnotation_DrawsAFaceForItsState(ByVal state As PsychologicalState, ByVal mouth As Type)
        Dim face As New MrAnnotation() With {.PsychologicalState = state}
        Dim scene As New SceneGraph()
        ' The annotation must add exactly four primitives: the face Ellipse first and the state's
        ' mouth second, filled black whatever the state.
        face.RenderAnnotation(scene, New Point(100, 100))
        Assert.Equal(4, scene.Count)
        Assert.IsType(Of Ellipse)(scene(0))
        Assert.IsType(mouth, scene(1))
        Assert.Equal(Color.Black, scene(1).PE.Fill)
    End Sub

    <Fact>
    Public Sub USMapLabelRenderer_LabelsTheDataRowBeforeTheItemNumber()
        Dim states As New DataTable()
        states.Columns.Add("State")
        states.Columns.Add("Expense", GetType(Double))
        states.Rows.Add("Ohio", 1234.56)
        states.Rows.Add("Utah", 99.0)
        Dim renderer As New USMapLabelRenderer(states)
        ' DATA_ROW 1 selects Utah even though ITEM_NUMBER is 0, and the value is printed with one
        ' decimal, so 99 becomes 99.0.
        Assert.Equal("Utah: Expense=99.0", renderer.ToString(New Hashtable() From {{"DATA_ROW", 1}, {"ITEM_NUMBER", 0}}))
        ' Without DATA_ROW, the row at ITEM_NUMBER 0 (Ohio) is used, and 1234.56 is rounded to
        ' 1234.6.
        Assert.Equal("Ohio: Expense=1234.6", renderer.ToString(New Hashtable() From {{"ITEM_NUMBER", 0}}))
    End Sub

    <Fact>
    Public Sub ShapeFile_SavesAndLoadsItsShapes_AndBoundsJoinThem()
        Dim file As New ShapeFile()
        Dim first As New PolygonShape() With {.Name = "A"}
        first.Points.Add(New Point(0, 0))
        first.Points.Add(New Point(5, 5))
        Dim second As New PolygonShape() With {.Name = "B"}
        second.Points.Add(New Point(3, 2))
        second.Points.Add(New Point(13, 6))
        file("A") = first
        file("B") = second
        ' GetTempFileName creates an empty file; Save writes over it, and Finally deletes it even
        ' if an assert fails.
        Dim path As String = System.IO.Path.GetTempFileName()
        Try
            file.Save(path)
            Dim loaded = ShapeFile.Load(path)
            Assert.Equal(2, loaded.Shapes.Count)
            Assert.Equal(New Point(13, 6), loaded("B").Points(1))
            ' Bounds spans both shapes: its left and top come from A's (0, 0) and its right and
            ' bottom from B's (13, 6), giving Rectangle(0, 0, 13, 6).
            Assert.Equal(New Rectangle(0, 0, 13, 6), loaded.Bounds)
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub ShapeCollection_SettingAKnownNameReplacesTheShapeInPlace()
        Dim shapes As New PolygonShapeCollection()
        shapes("A") = New PolygonShape() With {.Name = "A"}
        shapes("B") = New PolygonShape() With {.Name = "B"}
        Dim replacement As New PolygonShape() With {.Name = "A"}
        ' Setting a name that is already present replaces that entry at its index instead of
        ' appending, so the count stays 2 and the replacement sits at index 0.
        shapes("A") = replacement
        Assert.Equal(2, shapes.Count)
        Assert.Same(replacement, shapes(0))
        ' Reading a name that is not in the collection returns Nothing rather than throwing.
        Assert.Null(shapes("C"))
    End Sub

End Class
