// FileSystemSupport is called by frmMain but is in none of this part's files (nor in another part): written for the
// form's calls. Folder and file listing, renaming and deleting use System.IO; file type names and icons come from
// the Windows shell (shell32 SHGetFileInfo, as IconManager.cs's SHFILEINFO and IconSize are laid out for), and
// where there is no shell (Mono on Linux) a file's type is named from its extension and it gets no icon.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Runtime.InteropServices;
using Infragistics.Win.UltraWinListView;
using Infragistics.Win.UltraWinTree;

namespace Infragistics.Win.UltraWinListView.Samples
{
	public class FileSystemSupport
	{
		private const uint SHGFI_ICON = 0x000000100;
		private const uint SHGFI_TYPENAME = 0x000000400;
		private const uint SHGFI_USEFILEATTRIBUTES = 0x000000010;
		private const uint FILE_ATTRIBUTE_NORMAL = 0x00000080;

		[DllImport("shell32.dll", CharSet = CharSet.Auto)]
		private static extern IntPtr SHGetFileInfo(string pszPath, uint dwFileAttributes, ref SHFILEINFO psfi, uint cbFileInfo, uint uFlags);

		[DllImport("user32.dll")]
		private static extern bool DestroyIcon(IntPtr hIcon);

		/// <summary>The native icon handles the form got from the shell; released by OnDispose.</summary>
		public List<IntPtr> IconHandles { get; } = new List<IntPtr>();

		/// <summary>The subfolders of the node's folder (its Tag); none for a node without one or a folder that can't be read.</summary>
		public DirectoryInfo[] GetDirectories(UltraTreeNode node)
		{
			DirectoryInfo directory = node == null ? null : node.Tag as DirectoryInfo;
			if (directory == null)
				return new DirectoryInfo[0];
			try
			{
				return directory.GetDirectories();
			}
			catch (Exception ex) when (ex is IOException || ex is UnauthorizedAccessException || ex is System.Security.SecurityException)
			{
				return new DirectoryInfo[0];
			}
		}

		/// <summary>The files of the node's folder (its Tag); none for a node without one or a folder that can't be read.</summary>
		public FileInfo[] GetFiles(UltraTreeNode node)
		{
			DirectoryInfo directory = node == null ? null : node.Tag as DirectoryInfo;
			if (directory == null)
				return new FileInfo[0];
			try
			{
				return directory.GetFiles();
			}
			catch (Exception ex) when (ex is IOException || ex is UnauthorizedAccessException || ex is System.Security.SecurityException)
			{
				return new FileInfo[0];
			}
		}

		/// <summary>The attributes as Explorer shows them: R (read-only), H (hidden), S (system), A (archive), C (compressed), E (encrypted).</summary>
		public static string GetDisplayString(FileAttributes attributes)
		{
			string text = string.Empty;
			if ((attributes & FileAttributes.ReadOnly) != 0) text += "R";
			if ((attributes & FileAttributes.Hidden) != 0) text += "H";
			if ((attributes & FileAttributes.System) != 0) text += "S";
			if ((attributes & FileAttributes.Archive) != 0) text += "A";
			if ((attributes & FileAttributes.Compressed) != 0) text += "C";
			if ((attributes & FileAttributes.Encrypted) != 0) text += "E";
			return text;
		}

		/// <summary>The name of a kind of drive.</summary>
		public static string GetDisplayString(DriveType driveType)
		{
			switch (driveType)
			{
				case DriveType.CDRom: return Strings.CompactDisc;
				case DriveType.Fixed: return Strings.LocalDisc;
				case DriveType.Remote: return Strings.NetworkDrive;
				case DriveType.Removable: return Strings.RemovableDrive;
				default: return Strings.Unknown;
			}
		}

		/// <summary>The roots of the machine's drives.</summary>
		public static string[] GetLogicalDrives()
		{
			return Environment.GetLogicalDrives();
		}

		/// <summary>The kind of the drive with that root (Unknown for one that isn't there).</summary>
		public static DriveType GetDriveType(string drive)
		{
			try
			{
				switch (new DriveInfo(drive).DriveType)
				{
					case System.IO.DriveType.CDRom: return DriveType.CDRom;
					case System.IO.DriveType.Fixed: return DriveType.Fixed;
					case System.IO.DriveType.Network: return DriveType.Remote;
					case System.IO.DriveType.Removable: return DriveType.Removable;
					default: return DriveType.Unknown;
				}
			}
			catch (Exception ex) when (ex is ArgumentException || ex is IOException)
			{
				return DriveType.Unknown;
			}
		}

		/// <summary>The shell's type name for the file; without a shell, "<EXTENSION> File" (or "File" with no extension).</summary>
		public string GetFileType(string fileName)
		{
			SHFILEINFO info = new SHFILEINFO();
			if (ShellFileInfo(fileName, 0, ref info, SHGFI_TYPENAME) && !string.IsNullOrEmpty(info.szTypeName))
				return info.szTypeName;
			string extension = Path.GetExtension(fileName);
			return string.IsNullOrEmpty(extension) ? "File" : extension.Substring(1).ToUpperInvariant() + " File";
		}

		/// <summary>The file's own icon from the shell (null without one); handle is the native icon handle to release.</summary>
		public static Icon IconFromFile(string fileName, IconSize size, out IntPtr handle)
		{
			return ShellIcon(fileName, 0, SHGFI_ICON | (uint)size, out handle);
		}

		/// <summary>The shell's icon for files of that extension (null without one); handle is the native icon handle to release.</summary>
		public static Icon IconFromFileExtension(string extension, IconSize size, out IntPtr handle)
		{
			return ShellIcon("file" + extension, FILE_ATTRIBUTE_NORMAL, SHGFI_ICON | SHGFI_USEFILEATTRIBUTES | (uint)size, out handle);
		}

		/// <summary>Deletes the item's file or folder (a folder with its contents); false when it can't be deleted.</summary>
		public bool DeleteFileSystemObject(UltraListViewItem item)
		{
			try
			{
				if (item.Tag is FileInfo)
					((FileInfo)item.Tag).Delete();
				else if (item.Tag is DirectoryInfo)
					((DirectoryInfo)item.Tag).Delete(true);
				else
					return false;
				return true;
			}
			catch (Exception ex) when (ex is IOException || ex is UnauthorizedAccessException || ex is System.Security.SecurityException)
			{
				return false;
			}
		}

		/// <summary>Renames the item's file or folder in its folder and points the item's Tag at the new one; false when it can't be renamed.</summary>
		public bool RenameFileSystemObject(UltraListViewItem item, string newName)
		{
			if (string.IsNullOrEmpty(newName) || newName.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0)
				return false;
			try
			{
				FileInfo file = item.Tag as FileInfo;
				DirectoryInfo directory = item.Tag as DirectoryInfo;
				if (file != null)
				{
					string target = Path.Combine(file.DirectoryName, newName);
					file.MoveTo(target);
					item.Tag = new FileInfo(target);
				}
				else if (directory != null)
				{
					string target = Path.Combine(directory.Parent.FullName, newName);
					directory.MoveTo(target);
					item.Tag = new DirectoryInfo(target);
				}
				else
					return false;
				return true;
			}
			catch (Exception ex) when (ex is IOException || ex is UnauthorizedAccessException || ex is System.Security.SecurityException || ex is ArgumentException)
			{
				return false;
			}
		}

		/// <summary>Releases the icon handles the form got from the shell.</summary>
		public void OnDispose()
		{
			foreach (IntPtr handle in this.IconHandles)
			{
				try
				{
					DestroyIcon(handle);
				}
				catch (Exception ex) when (ex is DllNotFoundException || ex is EntryPointNotFoundException)
				{
				}
			}
			this.IconHandles.Clear();
		}

		private static Icon ShellIcon(string path, uint attributes, uint flags, out IntPtr handle)
		{
			SHFILEINFO info = new SHFILEINFO();
			handle = IntPtr.Zero;
			if (!ShellFileInfo(path, attributes, ref info, flags) || info.hIcon == IntPtr.Zero)
				return null;
			handle = info.hIcon;
			return Icon.FromHandle(info.hIcon);
		}

		/// <summary>Asks the shell; false where there is none (no shell32) or it knows nothing of the path.</summary>
		private static bool ShellFileInfo(string path, uint attributes, ref SHFILEINFO info, uint flags)
		{
			try
			{
				return SHGetFileInfo(path, attributes, ref info, (uint)Marshal.SizeOf(info), flags) != IntPtr.Zero;
			}
			catch (Exception ex) when (ex is DllNotFoundException || ex is EntryPointNotFoundException)
			{
				return false;
			}
		}
	}
}
