using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.Drawing;

namespace Infragistics.Win.UltraWinListView.Samples
{
	/// <summary>
	/// Enum that is used when calling the native method SHGetFileInfo. This 
	/// represents the size of icon to return.
	/// </summary>
	public enum IconSize : uint
	{
		/// <summary>
		/// SHGFI_LARGEICON - get large icon
		/// </summary>
		Large = 0x000000000,    // get large icon
		/// <summary>
		/// SHGFI_SMALLICON - get small icon
		/// </summary>
		Small = 0x000000001     // get small icon
	}

	#region DriveType enum

	/// <summary>
	/// Determines the type of a drive. This is a simple
	/// helper enum used to map the various drive types.
	/// </summary>
	public enum DriveType
	{
		/// <summary>
		/// DRIVE_UNKNOWN - The drive type cannot be determined.
		/// </summary>
		Unknown = 0, //The drive type cannot be determined.
		/// <summary>
		/// DRIVE_REMOVABLE - The disk can be removed from the drive.
		/// </summary>
		Removable = 2,//The disk can be removed from the drive.
		/// <summary>
		/// DRIVE_FIXED - The disk cannot be removed from the drive.
		/// </summary>
		Fixed = 3, // The disk cannot be removed from the drive.
		/// <summary>
		/// DRIVE_REMOTE - The drive is a remote (network) drive.
		/// </summary>
		Remote = 4, //The drive is a remote (network) drive.
		/// <summary>
		/// DRIVE_CDROM - The drive is a CD-ROM drive.
		/// </summary>
		CDRom = 5, // The drive is a CD-ROM drive.
	}	

	#endregion //DriveType enum

	/// <summary>
	/// This is an internal structure used with the native SHGetFileInfo method.
	/// </summary>
	internal struct SHFILEINFO
	{
		/// <summary>
		/// Field order and the fixed string sizes must match the native structure that
		/// SHGetFileInfo fills.
		/// </summary>
		public IntPtr hIcon;
		public IntPtr iIcon;
		public uint dwAttributes;
		[MarshalAs(UnmanagedType.ByValTStr, SizeConst=260)]
		public string szDisplayName;
		[MarshalAs(UnmanagedType.ByValTStr, SizeConst=80)]
		public string szTypeName;
	}	

	/// <summary>
	/// Names of the icons embedded as resources in the Icons folder.
	/// </summary>
	public enum IconName : int
	{
		CDRom,
		Desktop,
		FolderLarge,
		FolderMedium,
		FolderOpenSmall,
		FolderSmall,
		LocalDisc,
		MyComputer,
		MyDocuments,
		NetworkDrive,
		RemovableDrive,
		Refresh32
	}

	/// <summary>
	/// Loads the embedded icons and caches them as bitmaps.
	/// </summary>
	public class IconManager : IDisposable
	{
		/// <summary>
		/// The cache is sized from the last enum member: Refresh32 is 11, so there are 12 slots. A
		/// member added after Refresh32 must become the one named here.
		/// </summary>
		private static readonly int iconCount = (int)IconName.Refresh32 + 1;
		private static readonly string iconFolderName = "Icons";

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="form">The form whose assembly holds the icon resources.</param>
		public IconManager(Form form)
		{
			this.owningForm = form;
		}

		private Icon GetIcon(IconName iconName)
		{
			// GetManifestResourceStream with a type prefixes that type's namespace, so FolderSmall
			// resolves to "<form namespace>.Icons.FolderSmall.ICO".
			string resourceFile = string.Format("{0}.{1}.ICO", iconFolderName, iconName.ToString());
			System.Type resourceType = owningForm.GetType();
			System.IO.Stream iconStream = resourceType.Module.Assembly.GetManifestResourceStream(resourceType, resourceFile);
			Icon icon = null;
			// A missing resource yields null, so GetBitmap caches nothing and tries to load it
			// again on every call.
			if (iconStream != null)
			{
				icon = new Icon(iconStream);
				iconStream.Close();
			}
			
			return icon;
		}

		/// <summary>
		/// This method retrieves a Bitmap for the specified icon.
		/// The icon images are retrieved from the embedded resources.
		/// </summary>
		/// <param name="iconName">Represents the icon to get the bitmap for.</param>
		/// <returns>The cached Bitmap object.</returns>
		public Bitmap GetBitmap( IconName iconName )
		{
			// Only defined IconName values are valid, because the cast value indexes the cache
			// directly.
			int index = (int)iconName;

			// If the bitmaps is null, then retrieve it and store it for later user.
			if ( this.bitmaps[index] == null )
			{
				Icon icon = this.GetIcon( iconName );
				if ( null != icon )
				{
					// Callers share this cached bitmap, and only Dispose frees it.
					this.bitmaps[index] = Infragistics.Win.DrawUtility.IconToBitmap( icon );

					if (icon != null)
						icon.Dispose();
				}
			}

			// Return the bitmap
			return this.bitmaps[index];
		}

		#region IDisposable Members

		public void Dispose()
		{
			for (int index = 0; index < iconCount; index ++)
			{
				// Clean up the bitmaps
				if (this.bitmaps[index] != null)
				{
					this.bitmaps[index].Dispose();
					// Clearing the slot makes a repeated Dispose do nothing, and a later GetBitmap
					// loads the icon again.
					this.bitmaps[index] = null;
				}
			}
		}

		#endregion

		private Form owningForm;
		private Bitmap[] bitmaps = new Bitmap[iconCount];
	}
}
