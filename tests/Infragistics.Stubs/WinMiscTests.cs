/*
 * Checks the navigation bar's previous-locations settings: trimming the bar's history when its cap
 * drops and resolving the drop-down button's visibility. It also covers round-tripping changed
 * values through ISerializable and restoring defaults with Reset.
 */
using System.Linq;
using System.Reflection;
using System.Runtime.Serialization;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 300_InfragisticsWinMisc: the navigation bar's previous locations settings.
	public class WinMiscTests
	{
		[Fact]
		public void MaximumItems_LoweredOnAnAttachedBarTrimsItsHistoryAtOnce()
		{
			UltraNavigationBar bar = new UltraNavigationBar();
			for (int i = 0; i < 5; i++)
				bar.PreviousLocations.Add("location " + i);

			// Lowering the cap below the five stored entries trims the list straight away, keeping
			// the first two added.
			bar.PreviousLocationsSettings.MaximumItems = 2;

			Assert.Equal(new object[] { "location 0", "location 1" }, bar.PreviousLocations.ToArray());
		}

		[Fact]
		public void DropDownButtonVisibleResolved_OnlyAnExplicitFalseHidesTheButton()
		{
			UltraNavigationBarPreviousLocationsSettings settings = new UltraNavigationBar().PreviousLocationsSettings;
			// Left unset, the button shows; only an explicit False hides it.
			Assert.True(settings.DropDownButtonVisibleResolved);

			settings.DropDownButtonVisible = DefaultableBoolean.False;

			Assert.False(settings.DropDownButtonVisibleResolved);
		}

		[Fact]
		public void Serialization_WritesOnlyChangedValuesAndReadsThemBack()
		{
			UltraNavigationBarPreviousLocationsSettings settings = new UltraNavigationBar().PreviousLocationsSettings;
			settings.MaximumDropDownItems = 5;
			settings.DropDownListAppearance = new Appearance();
			SerializationInfo info = new SerializationInfo(typeof(UltraNavigationBarPreviousLocationsSettings), new FormatterConverter());

			((ISerializable)settings).GetObjectData(info, new StreamingContext());
			// The deserializing constructor is not public, so it is found and invoked through
			// reflection with the filled SerializationInfo.
			UltraNavigationBarPreviousLocationsSettings copy = (UltraNavigationBarPreviousLocationsSettings)typeof(UltraNavigationBarPreviousLocationsSettings)
				.GetConstructor(BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { typeof(SerializationInfo), typeof(StreamingContext) }, null)
				.Invoke(new object[] { info, new StreamingContext() });

			var names = new System.Collections.Generic.List<string>();
			foreach (SerializationEntry entry in info)
				names.Add(entry.Name);
			// Only the two changed values are written; the names are sorted because entry order is
			// not part of the check.
			Assert.Equal(new[] { "DropDownListAppearance", "MaximumDropDownItems" }, names.OrderBy(n => n).ToArray());
			Assert.Equal(5, copy.MaximumDropDownItems);
			// MaximumItems was never written, so the copy keeps its default of 25, and the written
			// appearance comes back as present.
			Assert.Equal(25, copy.MaximumItems);
			Assert.True(copy.HasDropDownListAppearance);
		}

		[Fact]
		public void Reset_RestoresEveryDefault()
		{
			UltraNavigationBarPreviousLocationsSettings settings = new UltraNavigationBar().PreviousLocationsSettings;
			settings.MaximumItems = 0;
			settings.DropDownButtonToolTipText = "Recent";
			settings.DropDownListAppearance = new Appearance();
			// Changed values make ShouldSerialize report true; Reset brings it back to false and
			// MaximumItems back to 25.
			Assert.True(settings.ShouldSerialize());

			settings.Reset();

			Assert.False(settings.ShouldSerialize());
			Assert.Equal(25, settings.MaximumItems);
		}
	}
}
