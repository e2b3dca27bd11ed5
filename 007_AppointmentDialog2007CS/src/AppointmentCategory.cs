/*
 * Holds a category name and an appearance whose gradient colors come from an
 * Outlook2007ColorScheme. The two-argument constructor derives the colors from a base color, while
 * CreateHolidayCategory uses the scheme's holiday colors, and both set a vertical gradient. Name
 * is read-only outside the class. Appearance returns the same instance every time, so callers
 * change it in place.
 */
using System;
using System.Drawing;
using Infragistics.Win.UltraWinSchedule;

namespace AppointmentDialog2007_CS
{
    /// <summary>
    /// Simple data class containing information about an appointment's category.
    /// (Written for this part after the Visual Basic copy of the sample, 095_AppointmentDialog2007VB.)
    /// </summary>
    [Serializable]
    public class AppointmentCategory
    {
        private string name = string.Empty;

        /// <summary>
        /// The readonly modifier fixes only the reference, so its colors can still be filled in
        /// after construction by the constructor or the factory.
        /// </summary>
        private readonly Infragistics.Win.Appearance appearance = new Infragistics.Win.Appearance();

        /// <summary>
        /// Leaves Name empty and the appearance at its defaults.
        /// </summary>
        public AppointmentCategory()
        {
        }

        public AppointmentCategory(string name, Color baseColor)
        {
            this.name = name;
            Outlook2007ColorScheme scheme = new Outlook2007ColorScheme(baseColor);
            this.appearance.BackColor = scheme.AppointmentBackColor;
            this.appearance.BackColor2 = scheme.AppointmentBackColor2;
            this.appearance.BorderColor = scheme.AppointmentBorderColor;
            this.appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
        }

        public static AppointmentCategory CreateHolidayCategory()
        {
            AppointmentCategory appointmentCategory = new AppointmentCategory();
            appointmentCategory.name = "Holiday";
            // No base color is needed because only the scheme's holiday colors are read.
            Outlook2007ColorScheme scheme = new Outlook2007ColorScheme(Color.Empty);
            appointmentCategory.appearance.BackColor = scheme.HolidayBackColor;
            appointmentCategory.appearance.BackColor2 = scheme.HolidayBackColor2;
            appointmentCategory.appearance.BorderColor = scheme.HolidayBorderColor;
            appointmentCategory.appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            return appointmentCategory;
        }

        public string Name
        {
            get { return this.name; }
        }

        public Infragistics.Win.Appearance Appearance
        {
            get { return this.appearance; }
        }
    }
}
