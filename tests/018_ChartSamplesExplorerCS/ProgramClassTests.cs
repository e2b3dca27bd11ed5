/*
 * Tests chart classes without a form. MyLayer is given a hand-built ChartCore with set grid and
 * border bounds, plus a component and an outer bound, and then fills a SceneGraph whose primitives
 * are checked by index. DraggingAnnotationTool is driven by setting LastInput.ViewPoint before
 * each CanStart, Start, MouseMove and Stop call, in the order mouse input would make them.
 */
using System.Drawing;
using ChartSamplesExplorerCS.ChartInteraction;
using Infragistics.UltraChart.Core;
using Infragistics.UltraChart.Core.Primitives;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;
using Infragistics.Win.UltraWinChart;
using Xunit;

namespace ChartSamplesExplorerCS.Tests
{
    public class ProgramClassTests
    {
        [Fact]
        public void MyLayer_DrawsItsLegendRightOfTheGrid()
        {
            ChartCore core = new ChartCore();
            // The layer reads the grid bounds and the border layer's outer bound from the core, so
            // both are set before FillSceneGraph.
            core.GridLayerBounds = new Rectangle(10, 10, 500, 300);
            core.GetBorderLayer().OuterBound = new Rectangle(0, 0, 800, 400);
            MyLayer layer = new MyLayer();
            layer.ChartComponent = new UltraChart { ChartType = ChartType.ColumnChart };
            layer.ChartCore = core;
            layer.OuterBound = new Rectangle(0, 0, 800, 400);
            SceneGraph scene = new SceneGraph();

            layer.FillSceneGraph(scene);

            // Clip reset, legend box, two swatches with their texts.
            Assert.Equal(6, scene.Count);
            // The box starts 45 pixels right of the grid's right edge at 510, and ends at 795, 5
            // pixels inside the 800-pixel outer bound. It runs from 20 to 380, 20 pixels inside
            // the 400-pixel height.
            Assert.Equal(new Rectangle(555, 20, 240, 360), ((Box)scene[1]).rect);
            Assert.Equal(GradientStyle.BackwardDiagonal, scene[1].PE.FillGradientStyle);
            Assert.Equal("Plotted on Y2 axis", ((Text)scene[5]).text);
            // Index 4 is the second swatch, and index 5 is its text.
            Assert.Equal(FillHatchStyle.LargeCheckerBoard, scene[4].PE.Hatch);
        }

        [Fact]
        public void DraggingAnnotationTool_MovesTheBoxUnderThePointer()
        {
            using (UltraChart chart = new UltraChart())
            {
                BoxAnnotation box = new BoxAnnotation { Width = 40, Height = 20 };
                box.Location.LocationX = 100;
                box.Location.LocationY = 50;
                chart.Annotations.Annotations.Add(box);
                DraggingAnnotationTool tool = new DraggingAnnotationTool(chart);

                // The box is centred on its location: (80,40)-(120,60).
                tool.LastInput.ViewPoint = new Point(200, 50);
                // An X of 200 lies outside the box's span from 80 to 120, so no drag can start.
                Assert.False(tool.CanStart());
                tool.LastInput.ViewPoint = new Point(110, 55);
                // (110, 55) lies inside the box, so a drag may start there.
                Assert.True(tool.CanStart());

                tool.Start();
                // The pointer moves by (+20, −10) from (110, 55). The location moves by the same
                // amount, from (100, 50) to (120, 40), so the box keeps its offset under the
                // pointer.
                tool.LastInput.ViewPoint = new Point(130, 45);
                tool.MouseMove();
                Assert.Equal(120, box.Location.LocationX);
                Assert.Equal(40, box.Location.LocationY);
                // Stop ends the drag, and later pointer moves no longer move the box.
                tool.Stop();
            }
        }
    }
}
