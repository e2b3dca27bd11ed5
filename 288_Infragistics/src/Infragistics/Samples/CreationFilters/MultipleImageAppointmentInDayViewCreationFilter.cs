using System;

using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.DayView;

using Size = System.Drawing.Size;
using Point = System.Drawing.Point;
using Rectangle = System.Drawing.Rectangle;
using Bitmap = System.Drawing.Bitmap;
using Application = System.Windows.Forms.Application;

namespace Infragistics.Samples.CreationFilters
{
	#region MultipleImageAppointmentInDayViewCreationFilter
	/// <summary>
	/// Creation filter that displays multiple images in an appointment region in the day view
	/// </summary>
	public class MultipleImageAppointmentInDayViewCreationFilter : IUIElementCreationFilter
	{
		/// <summary>
		/// The first ".." cancels the executable's file name, so images load from three directories
		/// above the executable's folder.
		/// </summary>
		private readonly string _imagePath = System.IO.Path.GetFullPath(Application.ExecutablePath + "/../../../../Images/");

		bool IUIElementCreationFilter.BeforeCreateChildElements(UIElement parent)
		{
			// Returning false keeps the default child elements, which the images are added to
			// afterwards.
			return false;
		}

		void IUIElementCreationFilter.AfterCreateChildElements(UIElement parent)
		{
			if (parent is Infragistics.Win.UltraWinSchedule.DayView.AppointmentUIElement)
			{
				Appointment appt = parent.GetContext(typeof(Appointment)) as Appointment;
				if (appt == null)
					return;

				Bitmap[] bmps = GetBitmapsForAppointment(appt);
				if (bmps == null || bmps.Length == 0)
					return;

				// Initialize all the values that will be needed later on.
				int width, height, xLoc, yLoc;
				bool isHoriz;
				InitVariables(out width, out height, out xLoc, out yLoc, out isHoriz, parent, bmps);

				// For each image that was passed in, create a new child element
				// and set its location and size properties
				foreach (Bitmap bmp in bmps)
				{
					ImageUIElement childElem = new ImageUIElement(parent, bmp);
					childElem.Rect = new Rectangle(xLoc, yLoc, width, height);
					parent.ChildElements.Add(childElem);

					// Increment the next location
					if (isHoriz == true)
						xLoc += width;
					else
						yLoc += height;
				}

				// Now that we have added all the images, we need to move the appointment
				// text to an appropriate location
				int right;
				if (isHoriz == true)
					right = width * bmps.Length;
				else
					right = width;

				Infragistics.Win.EditorWithTextUIElement textElem =
					parent.GetDescendant(typeof(Infragistics.Win.EditorWithTextUIElement)) as Win.EditorWithTextUIElement;

				if (textElem != null)
				{
					// The text shifts right by the image strip's width plus 12 pixels, so three
					// 6-pixel images in a row move it by 30.
					Rectangle newRect = new Rectangle(textElem.Rect.Left + right + 3 * 4, textElem.Rect.Top, textElem.Rect.Width, textElem.Rect.Height);
					textElem.Rect = newRect;
				}
			}
		}

		private Bitmap[] GetBitmapsForAppointment(Appointment appt)
		{
			Bitmap[] bmpArray = new Bitmap[0];
			// Only appointments on today's date get images, and new bitmaps are loaded from disk
			// each time child elements are created.
			if (appt.Day.Date == DateTime.Now.Date)
			{
				bmpArray = new Bitmap[3];
				bmpArray[0] = new Bitmap(_imagePath + @"Calendar16.png");
				bmpArray[1] = new Bitmap(_imagePath + @"USDollarSign16.png");
				bmpArray[2] = new Bitmap(_imagePath + @"EuroSign16.png");
			}

			return bmpArray;
		}

		private void InitVariables(out int width, out int height, out int xLoc, out int yLoc, out bool isHoriz, UIElement parent, Bitmap[] bmps)
		{
			// Put the drawn items directly underneath the top-left corner of the parent
			// unless we find text that needs to be avoided
			isHoriz = parent.RectInsideBorders.Height < 55;
			xLoc = parent.RectInsideBorders.Left + 4;
			yLoc = parent.RectInsideBorders.Top + 1;
			// When symbol characters are present, the row-or-column threshold grows by their
			// height and the images start 4 pixels past their width or height.
			Rectangle rectToAvoid = GetRectangleToAvoid(parent);

			// If we found text to avoid, we'll have to re-evaluate the orientation
			// calculation and the drawing location
			if (rectToAvoid.IsEmpty == false)
			{
				// Again, see if 4 rows of images will fit given the text that we're going to draw
				isHoriz = (parent.RectInsideBorders.Height < 55 + rectToAvoid.Height) ? true : false;

				// Check our orientation
				if (isHoriz == true)
					xLoc = xLoc + rectToAvoid.Width + 4;
				else
					yLoc = yLoc + rectToAvoid.Height + 4;
			}

			Rectangle drawRect;
			if(rectToAvoid.IsEmpty == true)
				drawRect = parent.RectInsideBorders;
			else
				drawRect = new Rectangle(
					parent.RectInsideBorders.Bottom + 2,
					parent.RectInsideBorders.Left,
					(isHoriz == true) ? parent.RectInsideBorders.Width - rectToAvoid.Width : parent.RectInsideBorders.Width,
					(isHoriz == true) ? parent.RectInsideBorders.Height : parent.RectInsideBorders.Height - rectToAvoid.Height
					);

			if (isHoriz == true)
			{
				// A row shares one ninth of the draw width: 180 pixels with three images gives 180
				// / 9 / 3 = 6 pixels each, using integer division.
				height = 20;
				width = (drawRect.Width / 9) / bmps.Length;
			}
			else
			{
				// A column takes the widest bitmap's width.
				height = 20;
				width = 0;
				foreach (Bitmap bmp in bmps)
				{
					if (width < bmp.Width)
						width = bmp.Width;
				}
			}
		}

		/// <summary>
		/// Private helper method that returns the Rectangle of the text so that we can avoid it
		/// </summary>
		private Rectangle GetRectangleToAvoid(UIElement parent)
		{
			Infragistics.Win.UltraWinSchedule.SymbolCharactersUIElement symbolUIElem =
				parent.GetDescendant(typeof(Infragistics.Win.UltraWinSchedule.SymbolCharactersUIElement)) as Infragistics.Win.UltraWinSchedule.SymbolCharactersUIElement;

			if (symbolUIElem != null)
				return symbolUIElem.Rect;
			else
				return Rectangle.Empty;
		}
	}
	#endregion MultipleImageAppointmentInDayViewCreationFilter
}
