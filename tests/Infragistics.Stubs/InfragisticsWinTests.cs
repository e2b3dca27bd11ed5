/*
 * Tests the shared Infragistics.Win helpers from the outside. Where a helper keeps static or
 * private state, the tests force that state through reflection. The DPI tests all run through
 * WithDpi, which overrides the awareness cap, two private DpiUtilities fields and the screen DPI
 * for one check and then restores them, so no test's settings leak into the next. The watermark
 * checks each run on a fresh STA thread. The options-menu tests build a real palette and find menu
 * items by their text.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Runtime.Serialization.Formatters.Binary;
using System.Threading;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.IGControls;
using Infragistics.Win.UltraColorPalette;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 286_InfragisticsWin: custom colors, weak multicast events, DPI scaling and system metrics, WPF
	// interop lookups, the timer, the trial watermark check and the palette's options menu.
	public class InfragisticsWinTests
	{
		#region CustomColorsCollection, CustomColor

		[Fact]
		public void CustomColors_AddInsertRemove_RaiseCollectionChanged()
		{
			CustomColorsCollection colors = new CustomColorsCollection();
			int changes = 0;
			colors.CollectionChanged += (s, e) => changes++;

			colors.Add(Color.Red);
			colors.Insert(0, Color.Blue);
			// Insert at 0 puts Blue ahead of Red, which was added first.
			Assert.Equal(new[] { Color.Blue, Color.Red }, new[] { colors[0], colors[1] });

			colors.RemoveAt(0);
			Assert.Equal(1, colors.Count);
			Assert.Equal(Color.Red, colors[0]);
			// Add, Insert and RemoveAt each raise CollectionChanged once, which makes three.
			Assert.Equal(3, changes);
		}

		[Fact]
		public void CustomColors_InsertOutOfRange_ThrowsWithoutEvent()
		{
			CustomColorsCollection colors = new CustomColorsCollection();
			bool changed = false;
			colors.CollectionChanged += (s, e) => changed = true;

			// On an empty collection only index 0 is valid for Insert, and the failure comes
			// before any event is raised.
			Assert.Throws<ArgumentOutOfRangeException>(() => colors.Insert(1, Color.Red));
			Assert.False(changed);
		}

		[Fact]
		public void CustomColors_Serialization_KeepsColorsInOrder()
		{
			CustomColorsCollection colors = new CustomColorsCollection();
			colors.Add(Color.Green);
			colors.Add(Color.FromArgb(10, 20, 30, 40));

			BinaryFormatter formatter = new BinaryFormatter();
			MemoryStream stream = new MemoryStream();
			formatter.Serialize(stream, colors);
			// The stream must be rewound before Deserialize can read back what Serialize wrote.
			stream.Position = 0;
			CustomColorsCollection copy = (CustomColorsCollection)formatter.Deserialize(stream);

			Assert.Equal(2, copy.Count);
			Assert.Equal(Color.Green, copy[0]);
			// The alpha of 10 survives the round trip along with the RGB parts.
			Assert.Equal(Color.FromArgb(10, 20, 30, 40), copy[1]);
		}

		[Fact]
		public void CustomColor_ResetAndIndexColor_DecideSerialization()
		{
			CustomColor indexed = new CustomColor(3);
			Assert.Equal(3, indexed.Index);
			Assert.True(indexed.ColorShouldSerialize);

			indexed.Reset();
			Assert.Equal(0, indexed.Color.A);
			// Reset clears the color to alpha 0, after which ColorShouldSerialize turns false.
			Assert.False(indexed.ColorShouldSerialize);

			// A color built from a Color rather than an index reports Index -1.
			Assert.Equal(-1, new CustomColor(Color.Red).Index);
		}

		#endregion

		#region WeakReferenceMulticastDelegate

		/// <summary>
		/// Records each sender, or throws, so the tests can see which invocations reached a
		/// handler.
		/// </summary>
		private class Listener
		{
			public readonly List<object> Senders = new List<object>();

			public void OnEvent(object sender, EventArgs e)
			{
				this.Senders.Add(sender);
			}

			public void Throw(object sender, EventArgs e)
			{
				throw new InvalidOperationException("handler");
			}
		}

		/// <summary>
		/// Every test in the class shares staticCalls, so the test that uses it sets it to 0 first.
		/// </summary>
		private static int staticCalls;

		private static void StaticHandler(object sender, EventArgs e)
		{
			staticCalls++;
		}

		[Fact]
		public void WeakDelegate_AddInvokeRemove()
		{
			// The constructor takes the delegate type the collection accepts, and the next test
			// shows that handlers of another type are skipped.
			WeakReferenceMulticastDelegate<EventArgs> del = new WeakReferenceMulticastDelegate<EventArgs>(typeof(EventHandler));
			Listener listener = new Listener();

			del.AddHandler(new EventHandler(listener.OnEvent));
			del.Invoke("one", EventArgs.Empty);
			// Removal takes a new delegate instance; one equal to the added handler by target and
			// method is enough to remove it.
			del.RemoveHandler(new EventHandler(listener.OnEvent));
			del.Invoke("two", EventArgs.Empty);

			Assert.Equal(new object[] { "one" }, listener.Senders);
		}

		[Fact]
		public void WeakDelegate_OtherDelegateTypeIsIgnored()
		{
			WeakReferenceMulticastDelegate<EventArgs> del = new WeakReferenceMulticastDelegate<EventArgs>(typeof(EventHandler));
			Listener listener = new Listener();

			// The delegate was built for EventHandler, so an EventHandler<EventArgs> over the same
			// method is never called and nothing is recorded.
			del.AddHandler(new EventHandler<EventArgs>(listener.OnEvent));
			del.Invoke("x", EventArgs.Empty);

			Assert.Empty(listener.Senders);
		}

		[Fact]
		public void WeakDelegate_HandlerAddedTwice_NeedsTwoRemovals()
		{
			WeakReferenceMulticastDelegate<EventArgs> del = new WeakReferenceMulticastDelegate<EventArgs>(typeof(EventHandler));
			Listener listener = new Listener();
			EventHandler handler = listener.OnEvent;

			del.AddHandler(handler);
			del.AddHandler(handler);
			del.RemoveHandler(handler);
			// One of the two registrations is left, so this call records a once; after the second
			// removal, b is not recorded.
			del.Invoke("a", EventArgs.Empty);
			del.RemoveHandler(handler);
			del.Invoke("b", EventArgs.Empty);

			Assert.Equal(new object[] { "a" }, listener.Senders);
		}

		[Fact]
		public void WeakDelegate_StaticHandlerIsCalled()
		{
			WeakReferenceMulticastDelegate<EventArgs> del = new WeakReferenceMulticastDelegate<EventArgs>(typeof(EventHandler));
			staticCalls = 0;

			del.AddHandler(new EventHandler(StaticHandler));
			// A static handler has no target object, yet both invocations reach it.
			del.Invoke(null, EventArgs.Empty);
			del.Invoke(null, EventArgs.Empty);

			Assert.Equal(2, staticCalls);
		}

		[Fact]
		public void WeakDelegate_HandlerException_IsWrapped()
		{
			WeakReferenceMulticastDelegate<EventArgs> del = new WeakReferenceMulticastDelegate<EventArgs>(typeof(EventHandler));
			Listener listener = new Listener();
			del.AddHandler(new EventHandler(listener.Throw));

			// The handler's own exception arrives wrapped in TargetInvocationException and is kept
			// as InnerException.
			TargetInvocationException ex = Assert.Throws<TargetInvocationException>(() => del.Invoke(null, EventArgs.Empty));
			Assert.IsType<InvalidOperationException>(ex.InnerException);
		}

		#endregion

		#region DpiUtilities, ScaledSystemInformation

		/// <summary>
		/// These private static fields are read and written through reflection so that WithDpi can
		/// force the process awareness the helpers see.
		/// </summary>
		private static readonly FieldInfo ProcessDpiAwarenessField = typeof(DpiUtilities).GetField("processDpiAwareness", BindingFlags.NonPublic | BindingFlags.Static);
		private static readonly FieldInfo IsInitializedField = typeof(DpiUtilities).GetField("isInitialized", BindingFlags.NonPublic | BindingFlags.Static);

		// Runs the check as if the process had the given DPI awareness and the screen the given DPI.
		private static void WithDpi(InfragisticsDpiAwareness cap, NativeWindowMethods.PROCESS_DPI_AWARENESS process, float screenDpi, Action check)
		{
			// Saves the cap, both private fields and the screen DPI before any of them is changed.
			InfragisticsDpiAwareness oldCap = DpiUtilities.MaxInfragisticsDpiAwareness;
			object oldProcess = ProcessDpiAwarenessField.GetValue(null);
			object oldInitialized = IsInitializedField.GetValue(null);
			SizeF oldDpi = DrawUtility.ScreenDpi;
			try
			{
				DpiUtilities.MaxInfragisticsDpiAwareness = cap;
				ProcessDpiAwarenessField.SetValue(null, process);
				// isInitialized goes to true together with the forced awareness. With it false, as
				// in the unaware-process test, the running process decides instead.
				IsInitializedField.SetValue(null, true);
				DrawUtility.ScreenDpi = new SizeF(screenDpi, screenDpi);
				check();
			}
			finally
			{
				// Restoring in finally means a failed assertion cannot leave the static DPI state
				// changed for later tests.
				DpiUtilities.MaxInfragisticsDpiAwareness = oldCap;
				ProcessDpiAwarenessField.SetValue(null, oldProcess);
				IsInitializedField.SetValue(null, oldInitialized);
				DrawUtility.ScreenDpi = oldDpi;
			}
		}

		[Fact]
		public void Dpi_Unaware_LeavesValuesUnscaled()
		{
			using (Control control = new Control())
			{
				WithDpi(InfragisticsDpiAwareness.DpiUnaware, NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_SYSTEM_DPI_AWARE, 144f, () =>
				{
					// A DpiUnaware cap wins over the 144 screen DPI, so every value stays at the
					// 96 baseline.
					Assert.Equal(96, DpiUtilities.GetControlDpi(control));
					Assert.Equal(96, DpiUtilities.GetSystemDpi());
					Assert.Equal(13, DpiUtilities.ConvertToScaledDpi(control, 13));
					Assert.Equal(new Size(20, 30), DpiUtilities.ConvertToScaledDpi(control, new Size(20, 30)));
				});
			}
		}

		[Fact]
		public void Dpi_SystemAware_ScalesByScreenDpi()
		{
			using (Control control = new Control())
			{
				WithDpi(InfragisticsDpiAwareness.SystemDpiAware, NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_SYSTEM_DPI_AWARE, 120f, () =>
				{
					Assert.Equal(120, DpiUtilities.GetControlDpi(control));
					Assert.Equal(1.25f, DpiUtilities.GetControlDpiScalingFactor(control));
					// 120 / 96 gives 1.25. So 13 becomes 16.25, rounded to 16, and 20x30 becomes
					// 25x37.5, rounded to 25x38.
					Assert.Equal(16, DpiUtilities.ConvertToScaledDpi(control, 13));
					Assert.Equal(new Size(25, 38), DpiUtilities.ConvertToScaledDpi(control, new Size(20, 30)));
					// The system DPI is the same 120 here, so the factor relative to it is 1.
					Assert.Equal(1f, DpiUtilities.GetControlDpiScalingFactorRelativeToSystemDpi(control));
				});
			}
		}

		[Fact]
		public void Dpi_Unscale_RoundsUp()
		{
			using (Control control = new Control())
			{
				WithDpi(InfragisticsDpiAwareness.SystemDpiAware, NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_SYSTEM_DPI_AWARE, 144f, () =>
				{
					// 144 / 96 gives 1.5. So 25 / 1.5 is 16.67, giving 17, and 10 / 1.5 is 6.67,
					// giving 7.
					Assert.Equal(17, DpiUtilities.ConvertToUnscaledDpi(control, 25));
					Assert.Equal(new Size(17, 7), DpiUtilities.ConvertToUnscaledDpi(control, new Size(25, 10)));
				});
			}
		}

		[Fact]
		public void Dpi_NullControl_ReturnsValueAsGiven()
		{
			WithDpi(InfragisticsDpiAwareness.SystemDpiAware, NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_SYSTEM_DPI_AWARE, 144f, () =>
			{
				Assert.Equal(13, DpiUtilities.ConvertToScaledDpi(null, 13));
				Assert.Equal(25, DpiUtilities.ConvertToUnscaledDpi(null, 25));
				Assert.Equal(new Size(3, 4), DpiUtilities.ConvertToScaledDpi(null, new Size(3, 4)));
			});
		}

		[Fact]
		public void Dpi_Resolved_IsLowerOfCapAndProcess()
		{
			// Each case resolves to the less aware of the cap and the process: a per-monitor cap
			// with a system-aware process gives system-aware, and an unaware process gives unaware
			// even under a per-monitor cap.
			WithDpi(InfragisticsDpiAwareness.PerMonitorDpiAware, NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_SYSTEM_DPI_AWARE, 96f,
				() => Assert.Equal(InfragisticsDpiAwareness.SystemDpiAware, DpiUtilities.DpiAwarenessResolved));
			WithDpi(InfragisticsDpiAwareness.SystemDpiAware, NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_PER_MONITOR_DPI_AWARE, 96f,
				() => Assert.Equal(InfragisticsDpiAwareness.SystemDpiAware, DpiUtilities.DpiAwarenessResolved));
			WithDpi(InfragisticsDpiAwareness.PerMonitorDpiAware, NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_DPI_UNAWARE, 96f,
				() => Assert.Equal(InfragisticsDpiAwareness.DpiUnaware, DpiUtilities.DpiAwarenessResolved));
		}

		[Fact]
		public void Dpi_PerMonitor_UsesTheFormsMonitor()
		{
			using (Form form = new Form())
			{
				Control control = new Control();
				form.Controls.Add(control);
				// With both cap and process per-monitor, a control placed on a form reports the
				// 192 set as the screen DPI.
				WithDpi(InfragisticsDpiAwareness.PerMonitorDpiAware, NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_PER_MONITOR_DPI_AWARE, 192f,
					() => Assert.Equal(192, DpiUtilities.GetControlDpi(control)));
			}
		}

		[Fact]
		public void Dpi_UnawareProcess_DisablesDpiMessageHandling()
		{
			InfragisticsDpiAwareness oldCap = DpiUtilities.MaxInfragisticsDpiAwareness;
			object oldInitialized = IsInitializedField.GetValue(null);
			try
			{
				// The process here reports no DPI awareness, so even a system-aware cap resolves unaware.
				DpiUtilities.MaxInfragisticsDpiAwareness = InfragisticsDpiAwareness.SystemDpiAware;
				IsInitializedField.SetValue(null, false);
				// DPI-change message handling is reported off alongside the unaware resolution.
				Assert.False(DpiUtilities.DpiChangedMessageHandlingEnabled);
				Assert.Equal(InfragisticsDpiAwareness.DpiUnaware, DpiUtilities.DpiAwarenessResolved);
			}
			finally
			{
				DpiUtilities.MaxInfragisticsDpiAwareness = oldCap;
				IsInitializedField.SetValue(null, oldInitialized);
			}
		}

		[Fact]
		public void ScaledSystemInformation_OutsidePerMonitor_ReturnsSystemValues()
		{
			using (Control control = new Control())
			{
				WithDpi(InfragisticsDpiAwareness.SystemDpiAware, NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_SYSTEM_DPI_AWARE, 144f, () =>
				{
					// Unlike GetScrollButtonSize below, these two return the SystemInformation
					// values unscaled at 144 DPI under system awareness.
					Assert.Equal(SystemInformation.HorizontalScrollBarHeight, ScaledSystemInformation.GetHorizontalScrollBarHeight(control));
					Assert.Equal(SystemInformation.DragSize, ScaledSystemInformation.GetDragSize(control));
				});
			}
		}

		[Fact]
		public void ScaledSystemInformation_ScrollButtonSize_IsScaledScrollBarSizes()
		{
			using (Control control = new Control())
			{
				WithDpi(InfragisticsDpiAwareness.SystemDpiAware, NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_SYSTEM_DPI_AWARE, 144f, () =>
				{
					// The width comes from the vertical scroll bar and the height from the
					// horizontal one, each times 1.5 for 144 DPI and then rounded.
					Size expected = Size.Round(new SizeF(SystemInformation.VerticalScrollBarWidth * 1.5f, SystemInformation.HorizontalScrollBarHeight * 1.5f));
					Assert.Equal(expected, ScaledSystemInformation.GetScrollButtonSize(control));
				});
			}
		}

		#endregion

		#region WPFInteropUtilities

		/// <summary>
		/// A plain event source for the reflection helpers to find by event name.
		/// </summary>
		private class EventSource
		{
			public event EventHandler Changed;

			public void RaiseChanged()
			{
				if (this.Changed != null)
					this.Changed(this, EventArgs.Empty);
			}
		}

		private class EventSink
		{
			public int Calls;

			/// <summary>
			/// OnChanged is private, so the helpers reach it only because the test passes
			/// BindingFlags.NonPublic.
			/// </summary>
			private void OnChanged(object sender, EventArgs e)
			{
				this.Calls++;
			}
		}

		/// <summary>
		/// Parameter types that pick out the handler method by its signature.
		/// </summary>
		private static readonly Type[] HandlerTypes = { typeof(object), typeof(EventArgs) };

		[Fact]
		public void WpfInterop_EventHandlerViaReflection_AddsAndRemoves()
		{
			EventSource source = new EventSource();
			EventSink sink = new EventSink();
			BindingFlags flags = BindingFlags.Instance | BindingFlags.NonPublic;

			WPFInteropUtilities.AddEventHanderViaReflection(source, "Changed", sink, "OnChanged", flags, HandlerTypes);
			source.RaiseChanged();
			// Removal uses the same names, flags and types, so the second RaiseChanged leaves
			// Calls at 1.
			WPFInteropUtilities.RemoveEventHanderViaReflection(source, "Changed", sink, "OnChanged", flags, HandlerTypes);
			source.RaiseChanged();

			Assert.Equal(1, sink.Calls);
		}

		[Fact]
		public void WpfInterop_UnknownEvent_Throws()
		{
			// An event name the source lacks surfaces as NullReferenceException rather than as an
			// argument error.
			Assert.Throws<NullReferenceException>(() =>
				WPFInteropUtilities.AddEventHanderViaReflection(new EventSource(), "Missing", new EventSink(), "OnChanged", BindingFlags.Instance | BindingFlags.NonPublic, HandlerTypes));
		}

		[Fact]
		public void WpfInterop_WithoutWpf_FindsNoWindow()
		{
			using (Form form = new Form())
			{
				Button button = new Button();
				form.Controls.Add(button);
				bool foundWpfWindow;

				// With no WPF host, every lookup comes back null, IntPtr.Zero or false, and
				// foundWpfWindow is false as well.
				Assert.Null(WPFInteropUtilities.GetWpfWindow(button));
				Assert.Equal(IntPtr.Zero, WPFInteropUtilities.GetWpfWindowHandle(button));
				Assert.False(WPFInteropUtilities.IsControlOnActiveWpfWindow(button, true));
				Assert.False(WPFInteropUtilities.IsControlOnTopMostWindow(button));
				Assert.False(WPFInteropUtilities.SetWindowAsOwner(button, new Form()));
				Assert.Null(WPFInteropUtilities.GetActiveWinFormsControl(out foundWpfWindow));
				Assert.False(foundWpfWindow);
				Assert.Null(WPFInteropUtilities.GetActiveWpfWindow());
			}
		}

		#endregion

		#region WinTimer

		[Fact]
		public void WinTimer_Enabled_SetsTimerAndBalancesFlag()
		{
			using (WinTimer timer = new WinTimer())
			{
				timer.Enabled = true;
				Assert.True(timer.Enabled);
				timer.Enabled = false;
				Assert.False(timer.Enabled);
				// After switching on and then off, the shared Utilities.inWinTimerSetEnabled
				// counter is back at 0.
				Assert.Equal(0, Utilities.inWinTimerSetEnabled);
			}
		}

		#endregion

		#region WatermarkUtils

		// The decision is cached per thread, so each check runs on a thread of its own.
		private static T OnNewThread<T>(Func<T> call)
		{
			T result = default(T);
			Exception error = null;
			// Exceptions are caught on the worker and rethrown after Join, because an unhandled
			// exception on another thread would end the process instead of failing the test.
			Thread thread = new Thread(() =>
			{
				try { result = call(); }
				catch (Exception e) { error = e; }
			});
			thread.SetApartmentState(ApartmentState.STA);
			thread.Start();
			// Join blocks until the call finishes, so result and error are set before they are
			// read.
			thread.Join();
			if (error != null)
				throw new Exception("Failed on the thread", error);
			return result;
		}

		[Fact]
		public void Watermark_DesignMode_IsNotDrawnAndDecided()
		{
			bool[] result = OnNewThread(() =>
			{
				using (Bitmap bitmap = new Bitmap(300, 200))
				using (Graphics g = Graphics.FromImage(bitmap))
				{
					bool drawn = WatermarkUtils.DrawWatermark(g, bitmap.Size, true, null);
					// The later call passes false yet still returns false, because the answer from
					// the first call, made with true, stands, and ShouldCallDrawWatermark agrees.
					bool drawnLater = WatermarkUtils.DrawWatermark(g, bitmap.Size, false, null);
					return new[] { drawn, drawnLater, WatermarkUtils.ShouldCallDrawWatermark };
				}
			});

			Assert.Equal(new[] { false, false, false }, result);
		}

		[Fact]
		public void Watermark_AppWithAnotherKey_NeedsWatermark()
		{
			// The test runner's entry assembly is signed with a key of its own.
			bool[] result = OnNewThread(() =>
			{
				using (Bitmap bitmap = new Bitmap(300, 200))
				using (Graphics g = Graphics.FromImage(bitmap))
				{
					bool large = WatermarkUtils.DrawWatermark(g, bitmap.Size, false, null);
					// Neither the 300x200 surface nor a small 50x50 one escapes the watermark.
					bool small = WatermarkUtils.DrawWatermark(g, new Size(50, 50), false, null);
					return new[] { large, small, WatermarkUtils.ShouldCallDrawWatermark };
				}
			});

			Assert.Equal(new[] { true, true, true }, result);
		}

		#endregion

		#region OptionsContextMenuManager

		/// <summary>
		/// Finds a menu item by its text and returns null when none matches, so a misspelled lookup
		/// fails as a NullReferenceException.
		/// </summary>
		private static ContextMenuItem Item(OptionsContextMenuManager manager, string text)
		{
			foreach (ContextMenuItem item in manager.MenuItems)
				if (item.Text == text)
					return item;
			return null;
		}

		[Fact]
		public void OptionsMenu_ItemClick_SetsColorSpaceAndCheck()
		{
			using (UltraColorPalette palette = new UltraColorPalette())
			{
				OptionsContextMenuManager manager = new OptionsContextMenuManager(palette);
				// The menu holds three items, and the tests reach HSL, CMYK and RGB by their text.
				Assert.Equal(3, manager.MenuItems.Count);

				Item(manager, "HSL").PerformClick();
				Assert.Equal(ColorComponents.HSL, palette.PaletteInfo.ColorComponents);
				Item(manager, "CMYK").PerformClick();

				Assert.Equal(ColorComponents.CMYK, palette.PaletteInfo.ColorComponents);
				// Clicking CMYK moves the check from HSL to CMYK.
				Assert.True(Item(manager, "CMYK").Checked);
				Assert.False(Item(manager, "HSL").Checked);
				manager.Dispose();
				Assert.Equal(0, manager.MenuItems.Count);
			}
		}

		[Fact]
		public void OptionsMenu_Popup_ChecksThePalettesColorSpace()
		{
			using (UltraColorPalette palette = new UltraColorPalette())
			{
				OptionsContextMenuManager manager = new OptionsContextMenuManager(palette);
				palette.PaletteInfo.ColorComponents = ColorComponents.HSL;

				// The Popup handler is private, so it is invoked through reflection with the
				// manager as sender. It picks up the HSL setting made after construction.
				typeof(OptionsContextMenuManager).GetMethod("OptionsContextMenuManager_Popup", BindingFlags.Instance | BindingFlags.NonPublic)
					.Invoke(manager, new object[] { manager, EventArgs.Empty });

				Assert.True(Item(manager, "HSL").Checked);
				Assert.False(Item(manager, "RGB").Checked);
			}
		}

		[Fact]
		public void OptionsMenu_WithoutPalette_Throws()
		{
			Assert.Throws<ArgumentNullException>(() => new OptionsContextMenuManager(null));
		}

		#endregion
	}
}
