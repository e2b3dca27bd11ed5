/*
 * Loads icons embedded as resources in the assembly of the form given to the first GetInstance
 * call, converts each to a Bitmap and caches it by its IconName value. One shared instance serves
 * the whole process, and later GetInstance calls ignore their form argument. GetBitmap fills the
 * cache one entry at a time on demand, and Dispose releases whatever bitmaps were cached.
 */
using System;
using System.Drawing;
using System.IO;
using System.Windows.Forms;

namespace Infragistics.Win.Samples
{

	/// <summary>
	/// Summary description for IconManager.
	/// </summary>
	public class IconManager : IDisposable 
	{
		static readonly string iconFolderName = "Icons";
		private static IconManager instance = null;
		private Form owningForm = null;
		private Bitmap[] bitmaps = null;

		private IconManager(Form form)
		{
			this.owningForm = form;
		}

		public static IconManager GetInstance(Form form)
		{
			if (instance == null)
			{
				instance = new IconManager(form);
			}

			return instance;
		}

		public int IconCount 
		{
			get
			{
				return Enum.GetNames(typeof(IconName)).Length;
			}
		}

		private Icon GetIcon(IconName iconName)
		{
			Icon icon = null;
			Stream stream = new MemoryStream();
			string extension = ".ICO";

			//Resources are located in the main dll, not where this class is
			string IconLocationAndFileName = string.Format("{0}.{1}{2}", iconFolderName, iconName.ToString(), extension);
			//Resource Names are case sensitive when calling GetManifestResourceStream
            Type type = this.owningForm.GetType();
			// The name is scoped by the form type's namespace, so the lookup is namespace +
			// ".Icons.<IconName>.ICO".
			stream = type.Module.Assembly.GetManifestResourceStream(type, IconLocationAndFileName);

			if (stream != null)
			{
				icon = new Icon(stream);
				stream.Close();
			}

			return icon; 
		}

		public Bitmap GetBitmap(IconName iconName) 
		{
			if (this.bitmaps == null)
			{
				this.bitmaps = new Bitmap[this.IconCount];
			}

			// The enum value is used as the array index, so IconName values must run from 0 to
			// IconCount - 1.
			int i = (int)iconName;
			if (this.bitmaps[i] == null)
			{
				Icon icon = this.GetIcon(iconName);
				// A missing resource leaves the slot null, so GetBitmap returns null and retries
				// the lookup on each later call.
				if (icon != null)
				{
					this.bitmaps[i] = icon.ToBitmap();
					// ToBitmap yields a separate Bitmap, so the icon can be disposed at once.
					icon.Dispose();
				}
			}
			return this.bitmaps[i];
		}

		void System.IDisposable.Dispose()
		{
			if (this.bitmaps == null)
				return;

			for (int i = 0; i < this.IconCount; i++)
			{
				if (this.bitmaps[i] != null)
				{
					this.bitmaps[i].Dispose();
					this.bitmaps[i] = null;
				}
			}
		}
	}
}
