/*
 * Demonstrates draw filters and creation filters on Infragistics schedule views, each switched on
 * or off by a checkbox. The form's Load installs the filters and label text, then points an arrow
 * at the first sample's checkbox. Tab changes and checkbox toggles write the arrow's tip, colour,
 * orientation and container into shared fields, then queue OnShowArrow with BeginInvoke.
 * OnShowArrow reads those fields only when it runs, so the latest values win. Each checkbox
 * handler rebuilds its filter, and two of them also mark the view's elements dirty so the view
 * repaints.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Samples.Utilities;
using System.Drawing;
using Infragistics.Shared;
using DataFiltersAndCreationFilters_CSharp.Properties;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Samples.CreationFilters;
using Infragistics.Samples.DrawFilters;


namespace DrawFiltersAndCreationFilters_CSharp
{
    public partial class frmFilters : System.Windows.Forms.Form
    {
        bool formIsLoaded;
        /// <summary>
        /// Arrow tip in the client coordinates of ctrlContainingItemToPointAt. Point.Empty means no
        /// arrow, so a tip at exactly (0,0) is never shown.
        /// </summary>
        Point ptArrow;
        /// <summary>
        /// An empty colour also stops OnShowArrow from showing anything.
        /// </summary>
        Color arrowColor = Color.Red;
        VisualCueForm visualCue;
        Control ctrlContainingItemToPointAt;
        ArrowOrientation orientation;

        public frmFilters()
        {
            //
            // Required for Windows Form Designer support
            //
            InitializeComponent();
        }


        /// <summary>
        /// Loads the style library before the form is built and run.
        /// </summary>
        [STAThread]
        static void Main()
        {
            Infragistics.StyleLibrary.GetStyleLibrary getStyleLibrary = new Infragistics.StyleLibrary.GetStyleLibrary();
            Infragistics.Win.AppStyling.StyleManager.Load(getStyleLibrary.GetIsl());

            Application.Run(new frmFilters());
        }


        /// <summary>
        /// When "drawfilters" becomes active, the arrow goes to the selected draw-filter sample;
        /// any other key uses the creation-filter tab control's selected tab.
        /// </summary>
        private void tabControlMain_ActiveTabChanged(object sender, ActiveTabChangedEventArgs e)
        {
            if (((UltraTab)e.Tab).Key == "drawfilters")
                this.ShowArrowForTab(this.tabControlDrawFilters.SelectedTab);
            else
                this.ShowArrowForTab(this.tabControlCreationFilters.SelectedTab);
        }

        /// <summary>
        /// Both inner sample tab controls share this handler.
        /// </summary>
        private void OnActiveSampleTabChanged(object sender, ActiveTabChangedEventArgs e)
        {
            this.ShowArrowForTab(e.Tab);
        }

        /// <summary>
        /// Returns without doing anything on an empty tip, a null container or an empty colour.
        /// Otherwise it overwrites all four shared fields and queues OnShowArrow on the container's
        /// thread.
        /// </summary>
        private void ShowArrow(System.Drawing.Point arrowTip, Control ctrlContainingItem, ArrowOrientation orientation, System.Drawing.Color arrowColor)
        {
            if (arrowTip.IsEmpty)
                return;

            if (ctrlContainingItem == null)
                return;

            if (arrowColor.IsEmpty)
                return;

            this.ptArrow = arrowTip;
            this.orientation = orientation;
            this.arrowColor = arrowColor;
            this.ctrlContainingItemToPointAt = ctrlContainingItem;

            this.ctrlContainingItemToPointAt.BeginInvoke(new EventHandler(this.OnShowArrow));
        }

        /// <summary>
        /// Clearing ptArrow first means an OnShowArrow call that is still queued finds an empty tip
        /// and shows nothing, even when the key is unknown and nothing new is queued.
        /// </summary>
        private void ShowArrowForTab(UltraTab tab)
        {
            if (tab == null)
                return;

            this.ptArrow = Point.Empty;

            switch (tab.Key)
            {
                
                case "basicDrawFilter":

                    this.SetArrowTipPointOnCheckBox(this.chkBasicDrawFilterUseFilter);
                    this.ctrlContainingItemToPointAt = this.pnlBasicDrawFilterSettings;
                    break;
                case "dayAndTimeSlot":
                    this.SetArrowTipPointOnCheckBox(this.chkDayAndTimeSlotUseFilter);
                    this.ctrlContainingItemToPointAt = this.pnlDayAndTimeSlotSettings;
                    break;
               
                case "multipleImagesInAppt":

                    this.SetArrowTipPointOnCheckBox(this.chkMultipleImagesInApptUseFilter);
                    this.ctrlContainingItemToPointAt = this.pnlMultipleImagesInApptSettings;
                    break;
                // Tabs without a checkbox sample get no arrow.
                default:
                    return;
            }

            // Every sample tab uses a red arrow pointing left at the checkbox's right edge.
            this.arrowColor = Color.Red;
            this.orientation = ArrowOrientation.Left;
            tab.TabControl.BeginInvoke(new EventHandler(this.OnShowArrow));
        }

        /// <summary>
        /// Builds the midpoint of the checkbox's right edge in its parent's coordinates. The
        /// callers pass that parent, the settings panel, as the container. Example: Location
        /// (10,20) and size 100x16 give (110,28).
        /// </summary>
        private void SetArrowTipPointOnCheckBox(System.Windows.Forms.CheckBox chk)
        {
            this.ptArrow = chk.Location;
            this.ptArrow.Offset(chk.Width, chk.Height / 2);
        }

        /// <summary>
        /// Uses whatever the shared fields hold when the queued call runs, not what they held when
        /// it was queued.
        /// </summary>
        private void OnShowArrow(object sender, EventArgs e)
        {
            if (!this.ptArrow.IsEmpty && !this.arrowColor.IsEmpty && this.ctrlContainingItemToPointAt != null)
            {
                // Converts ptArrow from the container's client coordinates to screen coordinates
                // in a local, so ptArrow stays in client coordinates for a second queued call.
                Point ptScreen = this.ctrlContainingItemToPointAt.PointToScreen(this.ptArrow);
                this.visualCue = new VisualCueForm(this.orientation, ptScreen, this.arrowColor, 1500);
                this.visualCue.Show();
            }
        }

        private void InitLabels()
        {
            this.lblBasicDrawFilter.Text = Resources.BasicDrawFilter;
            this.lblDayAndTimeSlot.Text = Resources.DayAndTimeSlot;
            this.lblMultipleImagesInAppt.Text = Resources.MultipleImagesInAppointment;

        }


        /// <summary>
        /// Filters go in before the initial arrow is requested, and the first draw-filter tab is
        /// used as the starting sample.
        /// </summary>
        private void frmFilters_Load(object sender, EventArgs e)
        {


            this.InitBasicDrawFilterDayView();
            this.InitDayAndTimeSlotControls();
            this.InitMultipleImagesInApptDayView();

            this.InitLabels();



            this.formIsLoaded = true;

            this.ShowArrowForTab(this.tabControlDrawFilters.Tabs[0]);
        }

        /// <summary>
        /// Each call makes a new filter when the box is checked; setting null removes it.
        /// </summary>
        private void InitBasicDrawFilterDayView()
        {
            if (this.chkBasicDrawFilterUseFilter.Checked)
            {
                HeaderCaptionInDayViewDrawFilter drawFilter = new HeaderCaptionInDayViewDrawFilter(Resources.Today);
                this.dayViewBasicDrawFilter.DrawFilter = drawFilter;
            }
            else
                this.dayViewBasicDrawFilter.DrawFilter = null;
        }

        private void chkBasicDrawFilterUseFilter_CheckedChanged(object sender, EventArgs e)
        {
            this.InitBasicDrawFilterDayView();
            // Marks the child UI elements dirty so the day view repaints with or without the
            // filter right away.
            this.dayViewBasicDrawFilter.UIElement.DirtyChildElements(true);

            // Tip sits 18 pixels right of the day view's horizontal centre, on its top edge, in
            // pnlBasicDrawFilterControl coordinates. Example: Left 0, Width 400 and Top 30 give
            // (218,30), with a yellow arrow pointing down.
            Point ptArrow = new System.Drawing.Point(this.dayViewBasicDrawFilter.Left + this.dayViewBasicDrawFilter.Width / 2 + 18, this.dayViewBasicDrawFilter.Top);
            this.ShowArrow(ptArrow, this.pnlBasicDrawFilterControl, ArrowOrientation.Down, Color.Yellow);
        }

        /// <summary>
        /// A single filter instance, or null, goes to all four views, so they always switch
        /// together.
        /// </summary>
        private void InitDayAndTimeSlotControls()
        {
            bool useFilter = this.chkDayAndTimeSlotUseFilter.Checked;

            DayAndTimeSlotDrawFilter drawFilter = null;

            if (useFilter)
                drawFilter = new DayAndTimeSlotDrawFilter();

            dayVwDayAndTimeSlot.DrawFilter = drawFilter;
            monthVwSingleDayAndTimeSlot.DrawFilter = drawFilter;
            monthVwMultiDayAndTimeSlot.DrawFilter = drawFilter;
            weekVwDayAndTimeSlot.DrawFilter = drawFilter;


        }

        /// <summary>
        /// Unlike the other two toggles, this one makes no explicit DirtyChildElements call.
        /// </summary>
        private void chkDayAndTimeSlotUseFilter_CheckedChanged(object sender, EventArgs e)
        {
            this.InitDayAndTimeSlotControls();
        }

        private void InitMultipleImagesInApptDayView()
        {
            // Adds the sample appointment, today from 9:00 to 10:15, only when the calendar has
            // none, so repeated toggles never add duplicates.
            if (this.dayViewMultipleImagesInAppt.CalendarInfo.Appointments.Count == 0)
            {
                this.dayViewMultipleImagesInAppt.CalendarInfo.Appointments.Add(new DateTime(DateTime.Now.Year, DateTime.Now.Month, DateTime.Now.Day, 9, 0, 0), new DateTime(DateTime.Now.Year, DateTime.Now.Month, DateTime.Now.Day, 10, 15, 0), Resources.Meeting);

            }

            this.dayViewMultipleImagesInAppt.CalendarInfo.AllowRecurringAppointments = true;

            if (this.chkMultipleImagesInApptUseFilter.Checked)
            {
                MultipleImageAppointmentInDayViewCreationFilter creationFilter = new MultipleImageAppointmentInDayViewCreationFilter();
                this.dayViewMultipleImagesInAppt.CreationFilter = creationFilter;
            }
            else
                this.dayViewMultipleImagesInAppt.CreationFilter = null;
        }

        /// <summary>
        /// Calling the whole initializer again is harmless because of the appointment-count check;
        /// only the creation filter changes.
        /// </summary>
        private void chkMultipleImagesInApptUseFilter_CheckedChanged(object sender, EventArgs e)
        {
            this.InitMultipleImagesInApptDayView();
            this.dayViewMultipleImagesInAppt.UIElement.DirtyChildElements(true);
        }
        



    }

}
