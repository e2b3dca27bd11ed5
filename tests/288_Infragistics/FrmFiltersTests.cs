/*
 * Checks the filter sample form and its filters. FrmFiltersTests opens a real form through Run and
 * reads its private controls with Field. It then checks that each checkbox attaches or detaches
 * its draw filter or creation filter. Drawn captures painted pixels, so a view can be compared
 * before and after a toggle. FilterRulesTests calls the filters directly on UI elements built by
 * hand, which pins the heading-text, slot-colour, day-colour and appointment-image rules without
 * any form.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using DrawFiltersAndCreationFilters_CSharp;
using Infragistics.Samples.CreationFilters;
using Infragistics.Samples.DrawFilters;
using Infragistics.Samples.Utilities;
using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinTabControl;
using Xunit;

public class FrmFiltersTests
{
	/// <summary>
	/// Reads a private instance field of the form by reflection; GetField returns null for a name
	/// that does not match, so a misspelt name fails inside GetValue rather than at the cast.
	/// </summary>
	private static T Field<T>(frmFilters form, string name)
	{
		return (T)typeof(frmFilters).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
	}

	/// <summary>
	/// Show raises Load, and DoEvents lets the queued messages run before the test body, so the
	/// views are created and laid out when the test reads them.
	/// </summary>
	private static void Run(Action<frmFilters> test)
	{
		frmFilters form = new frmFilters();
		try
		{
			form.Show();
			Application.DoEvents();
			test(form);
		}
		finally
		{
			// The visual cue windows are separate top-level forms, so closing the main form would
			// leave them open; ToList copies OpenForms first because closing a form removes it
			// from that collection during the loop.
			foreach (Form cue in Application.OpenForms.OfType<VisualCueForm>().ToList())
				cue.Close();
			form.Close();
		}
	}

	[Fact]
	public void Load_SetsTheCheckedFilters_AndAddsTodaysMeeting()
	{
		Run(form =>
		{
			// After Load, the basic draw filter is attached, and the multiple-images view holds
			// one meeting at 9:00 today; Single throws if Load added none or more than one.
			Assert.IsType<HeaderCaptionInDayViewDrawFilter>(Field<UltraDayView>(form, "dayViewBasicDrawFilter").DrawFilter);
			UltraDayView images = Field<UltraDayView>(form, "dayViewMultipleImagesInAppt");
			Appointment meeting = images.CalendarInfo.Appointments.Cast<Appointment>().Single();
			Assert.Equal("Meeting", meeting.Subject);
			Assert.Equal(DateTime.Today.AddHours(9), meeting.StartDateTime);
			// The creation filter is compared with whatever the checkbox holds after Load, so this
			// passes whichever way the checkbox starts.
			Assert.Equal(Field<CheckBox>(form, "chkMultipleImagesInApptUseFilter").Checked, images.CreationFilter is MultipleImageAppointmentInDayViewCreationFilter);
			Assert.Contains(Application.OpenForms.Cast<Form>(), f => f is VisualCueForm);
		});
	}

	[Fact]
	public void BasicDrawFilterCheckBox_SwitchesTheHeaderFilter()
	{
		Run(form =>
		{
			CheckBox check = Field<CheckBox>(form, "chkBasicDrawFilterUseFilter");
			// Setting Checked to a different value raises the handler synchronously, so the
			// DrawFilter can be read straight after each assignment.
			check.Checked = false;
			Assert.Null(Field<UltraDayView>(form, "dayViewBasicDrawFilter").DrawFilter);
			check.Checked = true;
			Assert.IsType<HeaderCaptionInDayViewDrawFilter>(Field<UltraDayView>(form, "dayViewBasicDrawFilter").DrawFilter);
		});
	}

	// The colours of the control's pixels as it paints itself, row by row.
	private static int[] Drawn(Control control, int rows)
	{
		using (Bitmap bitmap = new Bitmap(control.Width, control.Height))
		{
			control.DrawToBitmap(bitmap, new Rectangle(Point.Empty, control.Size));
			// Pixels are read row-major: index i maps to x = i % width and y = i / width. For
			// example, with width 100 and rows 20 that is 2000 pixels, and i = 250 is (50, 2). Min
			// keeps a large row count, such as 1000, within the bitmap's height.
			return Enumerable.Range(0, Math.Min(rows, bitmap.Height) * bitmap.Width).Select(i => bitmap.GetPixel(i % bitmap.Width, i / bitmap.Width).ToArgb()).ToArray();
		}
	}

	[Fact]
	public void BasicDrawFilter_ChangesTheDrawnHeading()
	{
		Run(form =>
		{
			UltraDayView view = Field<UltraDayView>(form, "dayViewBasicDrawFilter");
			// The top 20 pixel rows cover the heading; the images must differ without the filter,
			// and they must be identical again once it is back, so its output is repeatable.
			int[] filtered = Drawn(view, 20);
			Field<CheckBox>(form, "chkBasicDrawFilterUseFilter").Checked = false;
			Assert.NotEqual(filtered, Drawn(view, 20));
			Field<CheckBox>(form, "chkBasicDrawFilterUseFilter").Checked = true;
			Assert.Equal(filtered, Drawn(view, 20));
		});
	}

	[Fact]
	public void DayAndTimeSlotFilter_ColoursTheSlotsAndTheDays()
	{
		Run(form =>
		{
			UltraTabControl samples = Field<UltraTabControl>(form, "tabControlDrawFilters"), views = Field<UltraTabControl>(form, "tabControlDayAndTimeSlot");
			// The sample's tab must be selected, and DoEvents run, before its views have a size
			// and are painted.
			samples.SelectedTab = samples.Tabs["dayAndTimeSlot"];
			// The day view shows today, which has working hours only on a working day.
			Field<UltraDayView>(form, "dayVwDayAndTimeSlot").CalendarInfo.DaysOfWeek[DateTime.Today.DayOfWeek].IsWorkDay = true;
			Application.DoEvents();
			// AntiqueWhite is the working-hours slot colour pinned by FilterRulesTests, so it
			// shows up only if some working slot of today is painted through the filter.
			Assert.Contains(Color.AntiqueWhite.ToArgb(), Drawn(Field<UltraDayView>(form, "dayVwDayAndTimeSlot"), 1000));
			// The week view lives on another inner tab and is only laid out once that tab is
			// selected; the month view is expected to show the day colour as well.
			views.SelectedTab = views.Tabs["Week"];
			Application.DoEvents();
			Assert.Contains(Color.LightGoldenrodYellow.ToArgb(), Drawn(Field<UltraWeekView>(form, "weekVwDayAndTimeSlot"), 1000));
			Assert.Contains(Color.LightGoldenrodYellow.ToArgb(), Drawn(Field<UltraMonthViewMulti>(form, "monthVwMultiDayAndTimeSlot"), 1000));
			// With the filter removed, no pixel of the day view may keep the working-slot colour.
			Field<CheckBox>(form, "chkDayAndTimeSlotUseFilter").Checked = false;
			Assert.DoesNotContain(Color.AntiqueWhite.ToArgb(), Drawn(Field<UltraDayView>(form, "dayVwDayAndTimeSlot"), 1000));
		});
	}

	[Fact]
	public void DayAndTimeSlotCheckBox_SharesOneFilterAmongTheFourViews()
	{
		Run(form =>
		{
			CheckBox check = Field<CheckBox>(form, "chkDayAndTimeSlotUseFilter");
			// Setting Checked to its current value raises no CheckedChanged, so flipping first
			// guarantees at least one change. The assignments end on true either way, with the
			// handler's last run seeing true.
			check.Checked = !check.Checked;
			check.Checked = true;
			// One filter instance is shared: the same reference must sit on the day, week and both
			// month views, and unchecking clears it from the views.
			IUIElementDrawFilter filter = Field<UltraDayView>(form, "dayVwDayAndTimeSlot").DrawFilter;
			Assert.IsType<DayAndTimeSlotDrawFilter>(filter);
			Assert.Same(filter, Field<UltraWeekView>(form, "weekVwDayAndTimeSlot").DrawFilter);
			Assert.Same(filter, Field<UltraMonthViewSingle>(form, "monthVwSingleDayAndTimeSlot").DrawFilter);
			Assert.Same(filter, Field<UltraMonthViewMulti>(form, "monthVwMultiDayAndTimeSlot").DrawFilter);
			check.Checked = false;
			Assert.Null(Field<UltraMonthViewMulti>(form, "monthVwMultiDayAndTimeSlot").DrawFilter);
		});
	}

	[Fact]
	public void MultipleImagesCheckBox_SwitchesTheCreationFilter_WithoutAddingAnotherMeeting()
	{
		Run(form =>
		{
			CheckBox check = Field<CheckBox>(form, "chkMultipleImagesInApptUseFilter");
			UltraDayView view = Field<UltraDayView>(form, "dayViewMultipleImagesInAppt");
			// Two flips bring the checkbox back to its starting value; after each one, the
			// presence of a creation filter must follow Checked.
			check.Checked = !check.Checked;
			Assert.Equal(check.Checked, view.CreationFilter != null);
			check.Checked = !check.Checked;
			Assert.Equal(check.Checked, view.CreationFilter != null);
			// Toggling must not run the code that adds the meeting again, so the view still holds
			// exactly one appointment.
			Assert.Single(view.CalendarInfo.Appointments.Cast<Appointment>());
		});
	}

	[Fact]
	public void SwitchingTheMainTab_PointsAnArrowAtTheSelectedSample()
	{
		Run(form =>
		{
			// The cues opened at Load are closed first, so the later assertion proves that the tab
			// switch itself opened a new cue.
			foreach (Form cue in Application.OpenForms.OfType<VisualCueForm>().ToList())
				cue.Close();
			// The creation filter reads its images four folders above the running exe (here the test runner's), where there are none.
			Field<CheckBox>(form, "chkMultipleImagesInApptUseFilter").Checked = false;
			UltraTabControl main = Field<UltraTabControl>(form, "tabControlMain");
			main.SelectedTab = main.Tabs[1];
			Application.DoEvents();
			Assert.Contains(Application.OpenForms.Cast<Form>(), f => f is VisualCueForm);
		});
	}
}

public class FilterRulesTests
{
	[Fact]
	public void HeaderFilter_ReplacesTheHeadingText_Only()
	{
		IUIElementDrawFilter filter = new HeaderCaptionInDayViewDrawFilter("Today");
		// A heading element with one caption child is built by hand, with no control, as the
		// smallest tree the header filter acts on.
		var heading = new Infragistics.Win.UltraWinSchedule.DayView.HeadingAreaUIElement(null);
		TextUIElement caption = new TextUIElement(heading, "Monday, 1 June");
		heading.ChildElements.Add(caption);
		UIElementDrawParams drawParams = new UIElementDrawParams { Element = heading };
		// The filter asks only for the after-draw phase, and it changes the caption text rather
		// than painting, so the text reads "Today" afterwards.
		Assert.Equal(DrawPhase.AfterDrawElement, filter.GetPhasesToFilter(ref drawParams));
		Assert.False(filter.DrawElement(DrawPhase.AfterDrawElement, ref drawParams));
		Assert.Equal("Today", caption.Text);
		// A text element with no heading parent keeps its text, so the filter acts only on
		// captions under a heading.
		TextUIElement other = new TextUIElement(null, "Keep");
		drawParams = new UIElementDrawParams { Element = other };
		filter.DrawElement(DrawPhase.AfterDrawElement, ref drawParams);
		Assert.Equal("Keep", other.Text);
	}

	[Fact]
	public void TimeSlots_InWorkingHours_AreAntiqueWhite_OthersBisque()
	{
		UltraDayView view = new UltraDayView();
		// This gives the days from today to the next Monday, or 0 when today is Monday; for
		// example, Wednesday gives (1 - 3 + 7) % 7 = 5, and Wednesday plus 5 is Monday.
		DateTime monday = DateTime.Today.AddDays(((int)System.DayOfWeek.Monday - (int)DateTime.Today.DayOfWeek + 7) % 7);
		var day = new Infragistics.Win.UltraWinSchedule.WeekView.DayUIElement(null, monday);
		DayAndTimeSlotDrawFilter filter = new DayAndTimeSlotDrawFilter();
		Func<int, Color> colour = slotIndex =>
		{
			var slot = new Infragistics.Win.UltraWinSchedule.DayView.TimeSlotUIElement(day, view.TimeSlots[slotIndex]);
			UIElementDrawParams drawParams = new UIElementDrawParams { Element = slot };
			Assert.Equal(DrawPhase.BeforeDrawElement, filter.GetPhasesToFilter(ref drawParams));
			Assert.False(filter.DrawElement(DrawPhase.BeforeDrawElement, ref drawParams));
			return drawParams.AppearanceData.BackColor;
		};
		// Slots 20 and 33 are expected inside working hours and slots 4 and 34 outside; 33 and 34
		// are neighbours, so this pins where working time ends.
		Assert.Equal(Color.AntiqueWhite, colour(20));
		Assert.Equal(Color.Bisque, colour(4));
		Assert.Equal(Color.AntiqueWhite, colour(33));
		Assert.Equal(Color.Bisque, colour(34));
	}

	[Fact]
	public void Days_AlternateColoursByMonthParity_AndOtherElementsAreNotFiltered()
	{
		DayAndTimeSlotDrawFilter filter = new DayAndTimeSlotDrawFilter();
		Func<DateTime, Color> colour = date =>
		{
			UIElementDrawParams drawParams = new UIElementDrawParams { Element = new Infragistics.Win.UltraWinSchedule.MonthViewSingle.DayUIElement(null, date) };
			filter.DrawElement(DrawPhase.BeforeDrawElement, ref drawParams);
			Assert.Equal(Color.Sienna, drawParams.AppearanceData.ForeColor);
			return drawParams.AppearanceData.BackColor;
		};
		// Today's month and the next one always differ in parity, because December (12) to January
		// (1) also flips it, so each date lands on the other background colour; every day element
		// gets a Sienna fore colour.
		Assert.Equal(Color.LightGoldenrodYellow, colour(DateTime.Today));
		Assert.Equal(Color.BlanchedAlmond, colour(DateTime.Today.AddMonths(1)));
		UIElementDrawParams text = new UIElementDrawParams { Element = new TextUIElement(null, "x") };
		// Elements other than time slots and days get DrawPhase.None, so the filter never touches
		// them.
		Assert.Equal(DrawPhase.None, filter.GetPhasesToFilter(ref text));
	}

	[Fact]
	public void CreationFilter_AddsNoImages_ToAnotherDaysAppointment()
	{
		IUIElementCreationFilter filter = new MultipleImageAppointmentInDayViewCreationFilter();
		UltraCalendarInfo info = new UltraCalendarInfo();
		Appointment tomorrow = info.Appointments.Add(DateTime.Today.AddDays(1).AddHours(9), DateTime.Today.AddDays(1).AddHours(10), "Later");
		var element = new Infragistics.Win.UltraWinSchedule.DayView.AppointmentUIElement(null, tomorrow);
		// The appointment is for tomorrow, so after child creation the filter must have added no
		// image elements to it.
		Assert.False(filter.BeforeCreateChildElements(element));
		filter.AfterCreateChildElements(element);
		Assert.Empty(element.ChildElements.Cast<UIElement>());
	}
}
