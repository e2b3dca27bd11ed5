using System;
using Rectangle = System.Drawing.Rectangle;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.DataVisualization;
using Xunit;

namespace Infragistics.Samples.Tests
{
    // The linear gauge's needle follows a drag to the value under the pointer only while dragging is enabled, and the whole 0-10 scale lies in the part of the form that shows.
    public class LinearNeedleDragTests
    {
        private static void Mouse(UltraLinearGauge gauge, string name, int x, int y)
        {
            MethodInfo method = typeof(Control).GetMethod(name, BindingFlags.Instance | BindingFlags.NonPublic);
            method.Invoke(gauge, new object[] { new MouseEventArgs(MouseButtons.Left, 1, x, y, 0) });
        }

        // Presses on the needle at 1 and drags it along the scale (drawn from 10 px in to 10 px short of the right edge) to 9, in the High range.
        private static void DragNeedleFromOneToNine(UltraLinearGauge gauge)
        {
            Func<double, int> x = value => 10 + (int)Math.Round(value / 10 * (gauge.Width - 20));
            int y = gauge.Height / 4;
            Mouse(gauge, "OnMouseDown", x(1), y);
            Mouse(gauge, "OnMouseMove", x(5), y);
            Mouse(gauge, "OnMouseMove", x(9), y);
            Mouse(gauge, "OnMouseUp", x(9), y);
        }

        [Fact]
        public void DraggingTheNeedle_SetsTheValueUnderThePointer_OnlyWhileEnabled()
        {
            using (SampleForm form = new SampleForm())
            {
                form.Show();
                Application.DoEvents();
                UltraLinearGauge gauge = SampleFormTests.Find<UltraLinearGauge>(form, "ultraLinearGauge1");
                gauge.IsNeedleDraggingEnabled = false;
                DragNeedleFromOneToNine(gauge);
                Assert.Equal(1.0, gauge.Value);
                gauge.IsNeedleDraggingEnabled = true;
                DragNeedleFromOneToNine(gauge);
                Assert.Equal(9.0, gauge.Value, 1);
            }
        }

        [Fact]
        public void TheGauge_LiesWhollyLeftOfTheSplitterAndTheRightPanel()
        {
            using (SampleForm form = new SampleForm())
            {
                form.Show();
                Application.DoEvents();
                Control gaugeControl = SampleFormTests.Find<UltraLinearGauge>(form, "ultraLinearGauge1"), splitterControl = SampleFormTests.Find<Control>(form, "SplitterRight");
                Rectangle gauge = gaugeControl.RectangleToScreen(gaugeControl.ClientRectangle), splitter = splitterControl.RectangleToScreen(splitterControl.ClientRectangle);
                Assert.True(gauge.Width > 0 && gauge.Right <= splitter.Left, gauge + " reaches under the splitter at " + splitter);
            }
        }
    }
}
