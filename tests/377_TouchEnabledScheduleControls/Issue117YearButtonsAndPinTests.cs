using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace TouchEnabledScheduleControls.Tests
{
    // Issue 117, item 7: the year scroll buttons the sample turns on show and scroll a year; the alert shows the pin button it asks for.
    public class Issue117YearButtonsAndPinTests : IDisposable
    {
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
        private readonly TouchEnabledScheduleControls form = new TouchEnabledScheduleControls();

        public Issue117YearButtonsAndPinTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Member<T>(string name)
        {
            return (T)typeof(TouchEnabledScheduleControls).GetField(name, Instance).GetValue(this.form);
        }

        private static DateTime FirstShown(UltraMonthViewMulti view)
        {
            Month month = view.VisibleMonths[0].Month;
            return new DateTime(month.Year.YearNumber, month.MonthNumber, 1);
        }

        private void ShowTab(int tab)
        {
            Infragistics.Win.UltraWinTabControl.UltraTabControl tabs = this.Member<Infragistics.Win.UltraWinTabControl.UltraTabControl>("ultraTabControl1");
            tabs.SelectedTab = tabs.Tabs[tab];
            Application.DoEvents();
        }

        [Fact]
        public void TheOuterButtonOfTheFirstMonthHeader_ScrollsBackAYear_AndItsInnerOneAMonth()
        {
            this.ShowTab(3);
            UltraMonthViewMulti view = this.Member<UltraMonthViewMulti>("ultraMonthViewMulti1");
            DateTime first = FirstShown(view);
            Rectangle header = view.UIElement.ChildElements[0].ChildElements.OfType<TextUIElement>().First().Rect;
            MethodInfo down = typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic);

            down.Invoke(view, new object[] { new MouseEventArgs(MouseButtons.Left, 1, header.X + 10, header.Y + header.Height / 2, 0) });
            Assert.Equal(first.AddYears(-1), FirstShown(view));
            down.Invoke(view, new object[] { new MouseEventArgs(MouseButtons.Left, 1, header.X + 32, header.Y + header.Height / 2, 0) });
            Assert.Equal(first.AddYears(-1).AddMonths(-1), FirstShown(view));
        }

        private static int[] Pixels(Control control)
        {
            using (Bitmap bitmap = new Bitmap(control.Width, control.Height))
            {
                control.DrawToBitmap(bitmap, new Rectangle(Point.Empty, control.Size));
                List<int> pixels = new List<int>();
                for (int x = 0; x < bitmap.Width; x++)
                    for (int y = 0; y < bitmap.Height; y++)
                        pixels.Add(bitmap.GetPixel(x, y).ToArgb());
                return pixels.ToArray();
            }
        }

        [Fact]
        public void TheAlertShowsAPinButton_WhoseClickPinsTheWindow()
        {
            this.ShowTab(5);
            this.Member<UltraButton>("btnShowDesktopAlert").PerformClick();
            UltraDesktopAlert alert = this.Member<UltraDesktopAlert>("ultraDesktopAlert1");
            UltraDesktopAlertWindowInfo window = alert.Show(this.Member<UltraDesktopAlertShowWindowInfo>("windowInfo"));
            Application.DoEvents();
            // The pin button is the caption's button before the close button ("X").
            Control[] buttons = window.DesktopAlertWindow.Controls.OfType<Label>().Where(l => l.BorderStyle == BorderStyle.FixedSingle).OrderBy(l => l.Left).ToArray();
            Assert.Equal(new[] { "", "X" }, buttons.Select(b => b.Text).ToArray());
            int[] unpinned = Pixels(buttons[0]);
            typeof(Control).GetMethod("OnClick", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(buttons[0], new object[] { EventArgs.Empty });

            Assert.NotEqual(unpinned, Pixels(buttons[0]));
            Assert.True(alert.IsOpen(window));
            alert.Close(window);
        }
    }
}
