/*
 * Tests the gauge samples explorer and several of its sample forms, with parallelism turned off
 * for the assembly. Reflection helpers read a form's fields, its gauge and its first radial
 * needle, and call an EventHandler-style handler with a null sender. Run creates a sample form,
 * shows it, and closes it after the test. One test starts the built explorer as a separate mono
 * process; the others drive the sample forms in-process by setting their editors and reading the
 * gauge objects that the forms' handlers change.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.UltraGauge.Resources;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGauge;
using WinGaugeSamplesExplorerCS.Samples.Linear;
using WinGaugeSamplesExplorerCS.Samples.Radial;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace WinGaugeSamplesExplorerCS.Tests
{
    public class GaugeSampleTests
    {
        /// <summary>
        /// Public is included so that the same flags find both designer fields and public members.
        /// </summary>
        private const BindingFlags Flags = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;

        private static T Member<T>(object owner, string name)
        {
            return (T)owner.GetType().GetField(name, Flags).GetValue(owner);
        }

        private static UltraGauge Gauge(Form form)
        {
            return Member<UltraGauge>(form, "ultraGauge1");
        }

        private static RadialGaugeNeedle Needle(Form form)
        {
            // This assumes the first gauge is radial and that the first marker on its first scale
            // is a needle; on any other layout the casts throw InvalidCastException.
            return (RadialGaugeNeedle)((RadialGauge)Gauge(form).Gauges[0]).Scales[0].Markers[0];
        }

        private static void Invoke(Form form, string handler)
        {
            // The handler gets a null sender and EventArgs.Empty, so this works only for handlers
            // that do not read their sender.
            form.GetType().GetMethod(handler, Flags).Invoke(form, new object[] { null, EventArgs.Empty });
        }

        private static void Run<T>(Action<T> test) where T : Form, new()
        {
            T form = new T();
            try
            {
                // Show raises the form's Load before the test body runs, so the gauge the test
                // reads is already built.
                form.Show();
                test(form);
            }
            finally
            {
                // Closing a form shown modelessly also disposes it.
                form.Close();
            }
        }

        // The explorer and its preset galleries read their presets under the exe's folder, which the
        // test runner's process has not got; so the start is run as the program itself and must
        // still be running (its first sample, the radial preset gallery, loaded) after a few seconds.
        [Fact]
        public void Start_OpensTheExplorerOnTheRadialPresetGallery()
        {
            string testFolder = Path.GetDirectoryName(typeof(GaugeSampleTests).Assembly.Location);
            // The path climbs three folders from the test assembly to the samples' build output,
            // so the test depends on that folder layout.
            string exe = Path.GetFullPath(Path.Combine(testFolder, "..", "..", "..", "Samples", "bin", "401_WinGaugeSamplesExplorerCS", "WinGaugeSamplesExplorerCS.exe"));
            // The quoted path lets mono accept a path with spaces, and the child's working
            // directory is the exe's folder, where the presets are read.
            ProcessStartInfo info = new ProcessStartInfo("mono", "\"" + exe + "\"") { UseShellExecute = false, WorkingDirectory = Path.GetDirectoryName(exe), RedirectStandardError = true };
            // MONO_IOMAP=all tells mono to map file path case and separators when opening files.
            info.EnvironmentVariables["MONO_IOMAP"] = "all";
            using (Process program = Process.Start(info))
            {
                try
                {
                    // WaitForExit(5000) returns false when the process is still running after five
                    // seconds, which is what passes; an earlier exit, such as a crash while
                    // loading presets, fails the test.
                    Assert.False(program.WaitForExit(5000));
                }
                finally
                {
                    // Only a process that is still running is killed, so one that ended on its own
                    // is left alone.
                    if (!program.HasExited)
                        program.Kill();
                }
            }
            // The preset file must be in the exe's folder, the place the explorer reads its
            // presets from.
            Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(exe), "Presets", "Radial", "Classic Dial.xml")));
        }

        [Fact]
        public void Explorer_SelectingASample_ShowsItInThePanel()
        {
            SamplesExplorerMain main = new SamplesExplorerMain();
            try
            {
                // Selected before showing (Load would open the gallery, whose presets are not beside
                // the runner), on a created tree so that it raises AfterSelect.
                Assert.NotEqual(IntPtr.Zero, main.treeSamples.Handle);
                // Nodes are looked up by key and then by index, so index 1 is the second sample
                // under Linear.
                main.treeSamples.SelectedNode = main.treeSamples.Nodes["Linear"].Nodes[1];
                Assert.IsType<MultipleScales>(main.CurrentSample);
                Assert.Same(main.panelSample, main.CurrentSample.Parent);
                // The first sample is kept so the test can see that selecting another one disposes
                // the one it replaces.
                Form first = main.CurrentSample;
                main.treeSamples.SelectedNode = main.treeSamples.Nodes["Radial"].Nodes[1];
                Assert.IsType<RadialRanges>(main.CurrentSample);
                Assert.True(first.IsDisposed);
                // The nine samples are counted one level down from each top-level node.
                Assert.Equal(9, main.treeSamples.Nodes.Cast<TreeNode>().Sum(n => n.Nodes.Count));
            }
            finally
            {
                main.Close();
                main.Dispose();
            }
        }

        [Fact]
        public void WorkingFolder_WithNoInstalledSamples_IsTheExesFolder()
        {
            // With no installed samples, DataPath is null and WorkingFolder falls back to the
            // running executable's folder, which here is the test runner's.
            Assert.Null(Config.DataPath);
            Assert.Equal(Path.GetDirectoryName(Application.ExecutablePath), Config.WorkingFolder);
        }

        [Fact]
        public void MultipleScales_BuildsTwoScalesWithTheirCaptions()
        {
            Run<MultipleScales>(form =>
            {
                // Single requires that the form builds exactly one gauge.
                LinearGauge gauge = (LinearGauge)Gauge(form).Gauges.Cast<object>().Single();
                Assert.Equal(LinearOrientation.Horizontal, gauge.Orientation);
                Assert.Equal(2, gauge.Scales.Count);
                NumericAxis fahrenheit = (NumericAxis)gauge.Scales[0].Axis;
                Assert.Equal(-40.0, Convert.ToDouble(fahrenheit.StartValue));
                Assert.Equal(120.0, Convert.ToDouble(fahrenheit.EndValue));
                // The captions are read from the annotations' label format strings, in collection
                // order, so Fahrenheit must come before Celsius.
                string[] captions = Gauge(form).Annotations.Cast<BoxAnnotation>().Select(a => a.Label.FormatString).ToArray();
                Assert.Equal(new[] { "Fahrenheit", "Celsius" }, captions);
                Assert.Equal(Measure.Pixel, Gauge(form).Annotations.Cast<BoxAnnotation>().First().BoundsMeasure);
            });
        }

        [Fact]
        public void RadialInteraction_ShowsTheNeedleValueWhenTheGaugePaints()
        {
            Run<RadialInteraction>(form =>
            {
                Needle(form).Value = 42.5;
                // The Paint handler is called directly with a graphics from the gauge and an empty
                // clip rectangle, and the label must then show the 42.5 set just before.
                using (Graphics g = Gauge(form).CreateGraphics())
                    form.GetType().GetMethod("ultraGauge1_Paint", Flags).Invoke(form, new object[] { Gauge(form), new PaintEventArgs(g, Rectangle.Empty) });
                Assert.Equal("Current needle value: 42.5", Member<Control>(form, "ultraLabel2").Text);
            });
        }

        [Fact]
        public void RadialPrecision_SetsTheNeedlesPrecision_AndTheTimerMovesItWithinTheAxis()
        {
            Run<RadialPrecision>(form =>
            {
                // The timer is stopped first so its own ticks cannot move the needle or rewrite
                // the label between steps, and one tick is then run by hand.
                Member<Timer>(form, "timer1").Stop();
                Member<UltraNumericEditor>(form, "ultraNumericEditor1").Value = 5.0;
                Assert.Equal(5.0, Convert.ToDouble(Needle(form).Precision));
                // Starting at 99.9, near the top of the axis, tests that one tick keeps the value
                // within 0 to 100.
                Needle(form).Value = 99.9;
                Invoke(form, "timer1_Tick");
                Assert.InRange(Convert.ToDouble(Needle(form).Value), 0.0, 100.0);
                // The expected text uses the needle value's default ToString, read after the tick.
                Assert.Equal("Needle Value: " + Needle(form).Value, Member<Control>(form, "ultraLabel2").Text);
            });
        }

        [Fact]
        public void RadialRanges_ShowsThePickedRange_AndEditsIt()
        {
            Run<RadialRanges>(form =>
            {
                // Picking range 1 loads its 7 to 9 bounds into the two editors, and editing the
                // start writes 6 back to that same range, whose key is orange.
                Member<UltraComboEditor>(form, "rangePicker").SelectedIndex = 1;
                UltraNumericEditor startEditor = Member<UltraNumericEditor>(form, "startValueEditor");
                Assert.Equal(7.0, Convert.ToDouble(startEditor.Value));
                Assert.Equal(9.0, Convert.ToDouble(Member<UltraNumericEditor>(form, "endValueEditor").Value));
                startEditor.Value = 6.0;
                RadialGaugeRange range = ((RadialGauge)Gauge(form).Gauges[0]).Scales[0].Ranges[1];
                Assert.Equal(6.0, Convert.ToDouble(range.StartValue));
                Assert.Equal("orange", range.Key);
            });
        }

        [Fact]
        public void RadialDialShape_ChangesTheDial()
        {
            Run<RadialDialShape>(form =>
            {
                RadialGaugeDial dial = ((RadialGauge)Gauge(form).Gauges[0]).Dial;
                TrackBar startAngle = Member<TrackBar>(form, "startAngleEditor");
                // Math.Min keeps 120 within the track bar's Maximum, because a Value above it
                // throws ArgumentOutOfRangeException.
                startAngle.Value = Math.Min(startAngle.Maximum, 120);
                // Setting Value in code does not raise Scroll, so OnScroll is called to run the
                // form's scroll handler.
                typeof(TrackBar).GetMethod("OnScroll", Flags).Invoke(startAngle, new object[] { EventArgs.Empty });
                Assert.Equal((double)startAngle.Value, dial.StartAngle);
                // Choosing Pipe disables the start angle editor, and choosing Dish enables it
                // again.
                Member<UltraComboEditor>(form, "shapeEditor").SelectedIndex = 1;
                Assert.Equal(DialShape.Pipe, dial.Shape);
                Assert.False(startAngle.Enabled);
                Member<UltraComboEditor>(form, "shapeEditor").SelectedIndex = 0;
                Assert.Equal(DialShape.Dish, dial.Shape);
                Assert.True(startAngle.Enabled);
                UltraCheckEditor square = Member<UltraCheckEditor>(form, "circularEditor");
                square.Checked = !square.Checked;
                Assert.Equal(square.Checked, ((RadialGauge)Gauge(form).Gauges[0]).Square);
            });
        }

        [Fact]
        public void RadialResponse_SetsTheNeedlesResponse_AndShowsTheProcessorLoad()
        {
            Run<RadialResponse>(form =>
            {
                Member<Timer>(form, "timer1").Stop();
                // The Response object is read once and checked after each editor change, so the
                // form must change that same object rather than replace it.
                MarkerResponse response = Needle(form).Response;
                // In the editors' lists, index 1 of the refresh rates is 500 ms and index 3 of the
                // response times is 5 seconds.
                Member<UltraComboEditor>(form, "refreshRateEditor").SelectedIndex = 1;
                Assert.Equal(TimeSpan.FromMilliseconds(500), response.RefreshRate);
                Member<UltraComboEditor>(form, "responseTimeEditor").SelectedIndex = 3;
                Assert.Equal(TimeSpan.FromSeconds(5), response.ResponseTime);
                Member<UltraNumericEditor>(form, "ultraNumericEditor1").Value = 2.5;
                Assert.Equal(2.5, response.StaticGain);
                Member<UltraCheckEditor>(form, "responseEnabled").Checked = false;
                Assert.False(response.Enabled);
                Invoke(form, "timer1_Tick");
                // Only the prefix is checked, because the value shown depends on the processor
                // load.
                Assert.StartsWith("Current needle value: ", Member<Control>(form, "ultraLabel2").Text);
            });
        }

        [Fact]
        public void Util_GivesARandomizerAndAProcessorLoad()
        {
            Assert.NotNull(Util.Randomizer);
            // CpuUsage must return a percentage between 0 and 100.
            Assert.InRange(Util.CpuUsage(), 0.0F, 100.0F);
        }
    }
}
