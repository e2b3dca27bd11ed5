/*
 * Decides once per thread whether a trial watermark is needed, and paints it in the bottom-right
 * corner of a control. DrawWatermark caches the decision in a thread-static nullable flag. Design
 * mode gives false. Otherwise the watermark is needed unless the entry assembly shares the
 * library's public key. If it is still needed, the parent process, found through
 * NtQueryInformationProcess, is checked by the same key test. ShouldCallDrawWatermark lets callers
 * skip calls once the cached answer is false.
 */
using System;
using System.Runtime.InteropServices;
using System.Reflection;
using System.Diagnostics;
using Infragistics.Shared;
using System.Windows.Forms;
using System.Drawing;
using System.Security;
using System.Security.Permissions;

using Infragistics.Shared.Serialization;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;

namespace Infragistics.Win
{
	internal static class WatermarkUtils
	{   
		/// <summary>
		/// Thread-static, so each thread works out its own answer; null means not yet decided on
		/// this thread.
		/// </summary>
		[ThreadStatic]
		private static bool? _NeedsWatermark;
        
        /// <summary>
        /// Also per thread, so each thread loads its own copy of the image on first use.
        /// </summary>
        [ThreadStatic]
		private static System.Drawing.Image largeTrialWatermark;

		#region Private Struct PROCESS_BASIC_INFORMATION


		[StructLayout( LayoutKind.Sequential, Pack = 1 )]
		private struct PROCESS_BASIC_INFORMATION
		{
			public IntPtr ExitStatus;
			public IntPtr PebBaseAddress;
			public IntPtr AffinityMask;
			public IntPtr BasePriority;
			public UIntPtr UniqueProcessId;
			/// <summary>
			/// Holds the parent process id that GetParentProcess reads.
			/// </summary>
			public IntPtr InheritedFromUniqueProcessId;

			public int Size
			{
				get { return Marshal.SizeOf( typeof( PROCESS_BASIC_INFORMATION ) ); }
			}
		}

		#endregion

		/// <summary>
		/// Called with information class 0, which fills the basic information structure above.
		/// </summary>
		[DllImport( "ntdll.dll" )]
		private static extern int NtQueryInformationProcess(
			IntPtr processHandle,
			int processInformationClass,
            ref PROCESS_BASIC_INFORMATION processInformation,
			int processInformationLength,
			out int returnLength
		);

        private static Image LargeTrialWatermark
        {
            get
            {
                if (WatermarkUtils.largeTrialWatermark == null)
                {
                    // Call our Resource class to get the image to ensure it is properly resized based on the font.
                    //
                    WatermarkUtils.largeTrialWatermark = Resources.GetObject("LargeWatermark") as Image;
                }

                return WatermarkUtils.largeTrialWatermark;
            }
        }

		/// <summary>
		/// Returns true whenever the watermark applies, even when the control is too small to draw
		/// it. designMode only counts on a thread's first call, because later calls use the cached
		/// flag.
		/// </summary>
		internal static bool DrawWatermark( Graphics graphics, Size controlSize, bool designMode, Control control )
		{
            if ( _NeedsWatermark == null )
            {
                if ( designMode )
                {
                    _NeedsWatermark = false;
                    return false;
                }

                // Check the public key of the entry assembly.
                //
                Assembly asmEntry = Assembly.GetEntryAssembly();
                // A null entry assembly, as under an unmanaged host, counts as needing the
                // watermark.
                _NeedsWatermark = asmEntry == null || !DisposableObject.HasSamePublicKey( asmEntry );

                if ( _NeedsWatermark == true )
                {
                    // Any failure in the parent-process check leaves the flag true.
                    try
                    {
						Process process = GetParentProcess();

						if ( process != null && process.MainModule != null )
						{
							string name = process.MainModule.FileName;

							if ( !String.IsNullOrEmpty( name ) && name.Contains( "Infragistics" ) )
							{
								AssemblyName assemblyName = AssemblyName.GetAssemblyName( name );
								// The parent executable's key now replaces the entry assembly's
								// result.
								_NeedsWatermark = assemblyName == null || !DisposableObject.HasSamePublicKey( assemblyName );
							}
						}
                    }
                    catch
                    {
                    }
                }
            }

            // Compared with false because the flag is nullable; by this point it is never null.
            if ( _NeedsWatermark == false )
                return false;

			// Don't show the watermark when the owning form is one of our own types.
			// 
			if ( null != control )
			{
				// Unlike the cached flag, this form check runs on every call.
				Form form = control.FindForm( );
				if ( null != form && DisposableObject.HasSamePublicKey( form.GetType( ) ) )
					return false;
			}

            Size size = WatermarkUtils.LargeTrialWatermark.Size;

            Image watermark;
            // For example, with a 100x40 image the control must be taller than 80 and wider than
            // 100; otherwise nothing is drawn but true is still returned.
            if (controlSize.Height > size.Height * 2 && controlSize.Width > size.Width)
                watermark = WatermarkUtils.LargeTrialWatermark;
            else
                return true;

			// Anchors the image's bottom-right corner to the control's bottom-right corner.
			Rectangle destinationRect = new Rectangle(controlSize.Width - watermark.Width,
                controlSize.Height - watermark.Height, watermark.Width, watermark.Height);

			short OPACITY = 153;

            DrawUtility.DrawImage(graphics, watermark, OPACITY, destinationRect, new Rectangle(Point.Empty, destinationRect.Size), destinationRect, null, false, ColorRenderMode.Color);

            return true;
        }

        // Expose an internal read-only property that returns true when the 
        // applcation still needs to check whether a watermark needs to be drawn.
        //
        internal static bool ShouldCallDrawWatermark
        {
            // Same as _NeedsWatermark != false: true while undecided or when decided true.
            get { return _NeedsWatermark == null || _NeedsWatermark != false; }
        }

		#region GetParentProcess

		private static Process GetParentProcess( )
		{
			try
			{
				SecurityPermission securityPermission = new SecurityPermission( SecurityPermissionFlag.UnmanagedCode );
				
				if ( Utilities.CanAssert )
					securityPermission.Assert( );

				PROCESS_BASIC_INFORMATION processBasicInformation = new PROCESS_BASIC_INFORMATION( );
				int returnLength = 0;
				Process process = Process.GetCurrentProcess( );
				int status = NtQueryInformationProcess( process.Handle, 0, ref processBasicInformation, Marshal.SizeOf( processBasicInformation ), out returnLength );

				// A non-zero status from the native call means it failed.
				if ( 0 != status )
					return null;

				// GetProcessById throws ArgumentException when the parent has exited; that case is
				// caught below and gives null.
				return Process.GetProcessById( processBasicInformation.InheritedFromUniqueProcessId.ToInt32( ) );
			}
			catch ( SecurityException )
			{
				return null;
			}
			catch ( ArgumentException )
			{
				return null;
			}
		}

		#endregion // GetParentProcess
	}
}
