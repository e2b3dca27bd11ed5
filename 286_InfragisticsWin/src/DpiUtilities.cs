using System;
using System.Collections.Generic;
using System.Configuration;
using System.Collections.Specialized;
using System.Drawing;
using System.Security.Permissions;
using System.Security;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win
{
	/// <summary>
	/// Provides access to DPI scaling utility methods for Ultra controls.
	/// </summary>
	public class DpiUtilities
	{
		#region Private Members

		private static DpiUtilities instance;

		// Single instance that's created and initialized lazily
		private static DpiUtilities Instance
		{
			get
			{
				if (DpiUtilities.instance == null)
					DpiUtilities.instance = new DpiUtilities();

				return DpiUtilities.instance;
			}
		}

		private Dictionary<Control, DpiUtilitiesNativeWindow> subclassList;

		// Lazily creates the dictionary
		private Dictionary<Control, DpiUtilitiesNativeWindow> SubclassList
		{
			get
			{
				if (this.subclassList == null)
					this.subclassList = new Dictionary<Control, DpiUtilitiesNativeWindow>();

				return this.subclassList;
			}
		}

		#region DpiUtilitiesNativeWindow class

		[SecurityPermissionAttribute(SecurityAction.LinkDemand, Flags = SecurityPermissionFlag.UnmanagedCode)]
		private sealed class DpiUtilitiesNativeWindow : NativeWindow
		{
			Control control;
			Queue<Message> queue = new Queue<Message>();

			public DpiUtilitiesNativeWindow(Control control)
			{
				this.control = control;
			}

			private void OnDpiChangedAfterParent()
			{
				// This message is processed after ALL child controls have been notified.
				// Notify the control of the DPI change, or force a repaint of the control
				// so that anything cached for the previous DPI is refreshed.
				var ultraControl = this.control as UltraControlBase;
				if (ultraControl != null)
				{
					// Ultra controls get a full DPI notification, while other controls only get a
					// repaint.
					ultraControl.NotifyDpiChanged();
				}
				else
				{
					this.control.Invalidate();
				}				
			}

			protected override void WndProc(ref Message m)
			{
				switch (m.Msg)
				{
					case NativeWindowMethods.WM_DPICHANGED_AFTERPARENT:
						{
							// This message is processed after ALL child controls have been notified
							OnDpiChangedAfterParent();
							break;
						}
					case NativeWindowMethods.WM_DPICHANGED_BEFOREPARENT:
						{
							// These are observed here but left entirely to the control's own
							// WndProc.
							break;
						}
					case NativeWindowMethods.WM_DPICHANGED:
						{
							break;
						}
				}
				
				// Every message, including the DPI ones, is always passed on, so the control's own
				// handling still runs.
				base.WndProc(ref m);
			}
		}
		#endregion //DpiUtilitiesNativeWindow class

		#endregion //Private Members

		#region Public Methods

		#region Accessibility

		/// <summary>
		/// Returns the current DPI awareness applied to the process.
		/// </summary>
		public static InfragisticsDpiAwareness DpiAwarenessResolved
		{
			get
			{
				// The result is the lower of the library-wide cap and what the process actually
				// has. For example, cap PerMonitor with a system-aware process gives
				// SystemDpiAware. Any value not recognised falls back to DpiUnaware.
				switch (MaxInfragisticsDpiAwareness)
				{
					case InfragisticsDpiAwareness.DpiUnaware:
						return InfragisticsDpiAwareness.DpiUnaware;
					case InfragisticsDpiAwareness.SystemDpiAware:
						// This reads the field and does not call InitializeDpiHelper. If the
						// helper has not run yet, the field still holds its default.
						switch (processDpiAwareness)
						{
							case NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_DPI_UNAWARE:
								return InfragisticsDpiAwareness.DpiUnaware;
							case NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_SYSTEM_DPI_AWARE:
							case NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_PER_MONITOR_DPI_AWARE:
								return InfragisticsDpiAwareness.SystemDpiAware;
							default:
								return InfragisticsDpiAwareness.DpiUnaware;
						}
					case InfragisticsDpiAwareness.PerMonitorDpiAware:
						switch (processDpiAwareness)
						{
							case NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_DPI_UNAWARE:
								return InfragisticsDpiAwareness.DpiUnaware;
							case NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_SYSTEM_DPI_AWARE:
								return InfragisticsDpiAwareness.SystemDpiAware;
							case NativeWindowMethods.PROCESS_DPI_AWARENESS.PROCESS_PER_MONITOR_DPI_AWARE:
								return InfragisticsDpiAwareness.PerMonitorDpiAware;
							default:
								return InfragisticsDpiAwareness.DpiUnaware;
						}
					default:
						return InfragisticsDpiAwareness.DpiUnaware;
				}
			}
		}

		private static NativeWindowMethods.PROCESS_DPI_AWARENESS processDpiAwareness;

		/// <summary>
		/// Returns the current DPI awareness applied to the process.
		/// </summary>
		static NativeWindowMethods.PROCESS_DPI_AWARENESS ProcessDpiAwareness
		{
			get
			{
				InitializeDpiHelper();

				return processDpiAwareness;
			}
		}

		#endregion // Accessibility

		#region GetDpiFromRect

		private static int GetDpiFromRect(ref Rectangle rect)
		{
			// MONITOR_DEFAULTTONEAREST
			const uint monitorDefaultToNearest = 2u;
			// MONITOR_DEFAULTTONEAREST means a rectangle lying off every screen still maps to a
			// monitor, so hmon always refers to one.
			IntPtr hmon = NativeWindowMethods.MonitorFromRectApi(ref rect, monitorDefaultToNearest);

			uint dpiX;
			uint dpiY;
			NativeWindowMethods.GetDpiForMonitorApi(hmon,
													NativeWindowMethods.DpiType.MDT_Effective_DPI,
													out dpiX,
													out dpiY);
			// Effective DPI is the same on both axes, so only X is used.
			return (int)dpiX;
		}
		#endregion // GetDpiFromRect

		#region GetScaledProxySize

		internal static Size GetScaledProxySize(Control control, Control proxyControl)
		{
			AddDpiControlProxy(control, proxyControl);

			// The proxy mapping exists only for this call. The finally block removes it even if
			// NotifyDpiChanged throws.
			try
			{
				// We force notify here since the right DPI should be used, but notification would
				// happen asynchronously.
				var ultraControl = control as UltraControlBase;
				if (ultraControl != null)
				{
					// The control re-scales now against the proxy's monitor, so control.Size below
					// already reflects that DPI.
					ultraControl.NotifyDpiChanged();
				}

				// Must return HW size WITHOUT scaling since it will be scaled by clients.
				return control.Size;
			}
			finally
			{
				RemoveDpiControlProxy(control);
			}
		}

		#endregion // GetScaledProxySize

		#region InitializeDpiHelper
		private static bool isInitialized = false;
		private static void InitializeDpiHelper()
		{
			if (isInitialized)
				return;

			processDpiAwareness = NativeWindowMethods.GetProcessDpiAwarenessApi();
			// Resolving reads the processDpiAwareness field directly, not the property, so the
			// field must be filled on the line above first. Reversing the two lines would resolve
			// against the default field value.
			switch (DpiUtilities.DpiAwarenessResolved)
			{
				case InfragisticsDpiAwareness.DpiUnaware:
					// Unaware processes never get scaled, so there is no point reacting to DPI
					// change messages.
					dpiChangedMessageHandlingEnabled = false;
					break;
				case InfragisticsDpiAwareness.SystemDpiAware:
				case InfragisticsDpiAwareness.PerMonitorDpiAware:
					{
						// Provide an escape hatch for a rare case where DPI change is not handled well, for example
						// if the message loop itself hangs. The end user could still call NotifyDpiChanged or such on affected
						// controls.
						bool appConfigSetting = false;
						// A missing setting, no section, or text that is not "true"/"false" makes
						// TryParse fail and leave the value false. In all those cases handling
						// stays enabled.
						GetAppConfigSettingAsBool("DisableDpiChangedMessageHandling", out appConfigSetting);
						if (!appConfigSetting)
							dpiChangedMessageHandlingEnabled = true;
						break;
					}
				default:
					dpiChangedMessageHandlingEnabled = false;
					break;
			}

			// Set only at the end, so a call that throws before this point is tried again in full
			// on the next call.
			isInitialized = true;
		}
		#endregion //InitializeDpiHelper

		#region CreateSubclasser
		private void CreateSubclasser(Control control)
		{
			DpiUtilitiesNativeWindow newWin;
			// A control that is already in the list is not subclassed a second time.
			if (!(this.SubclassList.TryGetValue(control, out newWin)))
			{
				// If the permission cannot be asserted, the SecurityException is swallowed and the
				// control simply goes unwatched for DPI changes.
				try
				{
					SecurityPermission perm = new SecurityPermission(SecurityPermissionFlag.UnmanagedCode);
					if (Utilities.CanAssert)
						perm.Assert();

					newWin = CreateSubclasserUnsafe(control);
					// When the handle goes away, the subclass entry is dropped, and the control
					// waits for a new handle so it can be subclassed again.
					control.HandleDestroyed += new EventHandler(this.OnControlHandleDestroyed);
				}
				catch (SecurityException)
				{
				}
			}
		}

		private DpiUtilitiesNativeWindow CreateSubclasserUnsafe(Control control)
		{
			DpiUtilitiesNativeWindow newWin = new DpiUtilitiesNativeWindow(control);
			// The entry is stored before the handle is attached, so the window is already tracked
			// when its WndProc starts receiving messages.
			SubclassList[control] = newWin;
			newWin.AssignHandle(control.Handle);
			return newWin;
		}
		#endregion // CreateSubclasser

		#region OnControlDisposed
		private void OnControlDisposed(object sender, EventArgs e)
		{
			Control c = sender as Control;
			if (c == null)
				return;

			// Disposal ends every kind of tracking, whether the control was waiting for a handle
			// or already subclassed.
			this.RemoveWaitForHandleCreated(c);
			this.SubclassList.Remove(c);

			c.Disposed -= new EventHandler(OnControlDisposed);
			c.HandleDestroyed -= new EventHandler(this.OnControlHandleDestroyed);
		}
		#endregion // OnControlDisposed

		#region OnControlHandleCreated
		private void OnControlHandleCreated(object sender, System.EventArgs e)
		{
			// The waiting hook is removed first, so a later handle recreation goes through
			// OnControlHandleDestroyed again rather than firing twice.
			this.RemoveWaitForHandleCreated(sender as Control);
			CreateSubclasser(sender as Control);
		}
		#endregion // OnControlHandleCreated

		#region AddWaitForHandleCreated
		private void AddWaitForHandleCreated(Control control)
		{
			control.HandleCreated += new EventHandler(this.OnControlHandleCreated);
			this.PendingHandleCreationList[control] = control;
		}
		#endregion // AddWaitForHandleCreated

		#region OnControlHandleDestroyed
		private void OnControlHandleDestroyed(object sender, System.EventArgs e)
		{
			Control c = sender as Control;
			if (c == null)
				return;

			this.SubclassList.Remove(c);

			c.HandleDestroyed -= new EventHandler(this.OnControlHandleDestroyed);
			this.SubclassList.Remove(c);

			// Windows Forms can recreate a control's handle, for example when some styles change.
			// Waiting for HandleCreated puts the subclass back on the new handle.
			AddWaitForHandleCreated(c);
		}
		#endregion

		#region PendingHandleCreationList
		private ListDictionary pendingHandleCreationList;

		// Lazily creates the dictionary
		private ListDictionary PendingHandleCreationList
		{
			get
			{
				if (this.pendingHandleCreationList == null)
					this.pendingHandleCreationList = new ListDictionary();

				return this.pendingHandleCreationList;
			}
		}
		#endregion
		#region RemoveWaitForHandleCreated
		private void RemoveWaitForHandleCreated(Control control)
		{
			// Removing a handler that was never added does nothing, so this is safe to call for
			// controls that are not waiting.
			control.HandleCreated -= new EventHandler(this.OnControlHandleCreated);

			if (this.PendingHandleCreationList.Contains(control))
				this.PendingHandleCreationList.Remove(control);
		}
		#endregion

		#region VerifyNativeWindowWasCreated
		internal static void VerifyNativeWindowWasCreated(Control control)
		{
			// Without a handle there is nothing to subclass yet, and the control is left unhooked.
			if (!control.IsHandleCreated)
				return;

			try
			{
				SecurityPermission perm = new SecurityPermission(SecurityPermissionFlag.UnmanagedCode);
				if (Utilities.CanAssert)
					perm.Assert();

				DpiUtilities.Instance.CreateSubclasser(control);
				control.Disposed += new EventHandler(Instance.OnControlDisposed);
			}
			catch (SecurityException)
			{
			}
		}

		#endregion // VerifyNativeWindowWasCreated

		#region GetAppConfigSettingAsBool
		private static bool GetAppConfigSettingAsBool(string configurationSettingName, out bool result)
		{
			String retVal;
			GetAppConfigSetting(configurationSettingName, out retVal);

			return Boolean.TryParse(retVal, out result);
		}
		#endregion // GetAppConfigSettingAsBool

		#region GetAppConfigSetting
		private static bool GetAppConfigSetting(string configurationSettingName, out string result)
		{
			// Reads the appSettings-style section that Windows Forms itself uses for its own DPI
			// switches. If the section is absent, callers get null.
			System.Collections.Specialized.NameValueCollection section = System.Configuration.ConfigurationManager.GetSection("System.Windows.Forms.ApplicationConfigurationSection")
				as System.Collections.Specialized.NameValueCollection;
			if (section == null)
			{
				result = null;
				return false;
			}

			result = section[configurationSettingName];
			return true;
		}
		#endregion // GetAppConfigSetting

		#region FindTopLevelWindow
		private static Form FindTopLevelWindow(Control control)
		{
			Form form = Utilities.FindForm(control);
			// A child or MDI child form is not top level, so the loop climbs through MdiParent or
			// Owner. It stops at the first form that is top level.
			while (form != null && !form.TopLevel)
			{
				if (form.MdiParent != null)
				{
					form = form.MdiParent;
				}
				else if (form.Owner != null)
				{
					form = form.Owner;
				}
				else
				{
					// Return null if no top level window can be found
					return null;
				}
			}
			return form;
		}
		#endregion // FindTopLevelWindow

		#region GetControlDpi
		/// <summary>
		/// Returns the DPI value for the specified control, i.e. 96, 120, 144 or 192.
		/// </summary>
		/// <param name="control">The control to use to look up its DPI</param>
		public static int GetControlDpi(Control control)
		{
			InitializeDpiHelper();

			// Need to obtain current process DPI
			switch (DpiAwarenessResolved)
			{
				case InfragisticsDpiAwareness.DpiUnaware:
					return 96;
				case InfragisticsDpiAwareness.SystemDpiAware:
					// Ceiling turns a fractional reading upward, so 143.9 becomes 144.
					return (int)Math.Ceiling(DrawUtility.ScreenDpi.Width);
				case InfragisticsDpiAwareness.PerMonitorDpiAware:
					{
						// Use control proxy DPI if any
						Control proxyControl;
						// While a proxy is registered, the proxy's top-level form decides which
						// monitor the DPI comes from.
						if (DpiControlProxies.TryGetValue(control, out proxyControl))
							control = proxyControl;

						Form form = FindTopLevelWindow(control);
						if (form != null)
						{
							Rectangle bounds = form.Bounds;
							// Uses the monitor nearest the whole form's bounds, so every control
							// on one form reports the same DPI.
							return DpiUtilities.GetDpiFromRect(ref bounds);
						}
						else
						{
							// Could not find the top level window for the specified control, return the
							// cached screen DPI
							return (int)Math.Ceiling(DrawUtility.ScreenDpi.Width);
						}
					}
				default:
					// Fall back to SystemDpiAware.
					return (int)Math.Ceiling(DrawUtility.ScreenDpi.Width);
			}
		}
		#endregion //GetControlDpi

		#region GetControlDpiScalingFactor
		/// <summary>
		/// Returns the conversion factor based on the control's screen DPI value.
		/// </summary>
		/// <param name="control">The control to use to look up its DPI</param>
		public static float GetControlDpiScalingFactor(Control control)
		{
			InitializeDpiHelper();
			// For example, 144 / 96 = 1.5 and 120 / 96 = 1.25.
			return GetControlDpi(control) / 96f;
		}
		#endregion // GetControlDpiScalingFactor

		#region GetControlDpiScalingFactorRelativeToSystemDpi
		/// <summary>
		/// Returns the conversion factor based on the control's DPI value relative to the system's primary monitor DPI value.
		/// </summary>
		/// <param name="control">The control to use to look up its DPI</param>
		public static float GetControlDpiScalingFactorRelativeToSystemDpi(Control control)
		{
			InitializeDpiHelper();
			float controlScaleFactor = GetControlDpiScalingFactor(control);
			float systemScaleFactor = GetSystemScaleFactor();
			// For example, a control at 192 on a 144 system gives 2.0 / 1.5 ≈ 1.333. When both use
			// the same monitor, the result is 1.
			return controlScaleFactor / systemScaleFactor;
		}
		#endregion // GetControlDpiScalingFactorRelativeToSystemDpi

		#region GetScreenDpi
		/// <summary>
		/// Returns the DPI value for the specified screen, i.e. 96, 120, 144 or 192.
		/// </summary>
		/// <param name="screen">The screen to use to look up its DPI</param>
		public static int GetScreenDpi(Screen screen)
		{
			InitializeDpiHelper();
			switch (DpiAwarenessResolved)
			{
				case InfragisticsDpiAwareness.DpiUnaware:
					return 96;
				case InfragisticsDpiAwareness.SystemDpiAware:
					return (int)Math.Ceiling(DrawUtility.ScreenDpi.Width);
				case InfragisticsDpiAwareness.PerMonitorDpiAware:
					{
						Rectangle bounds = screen.Bounds;
						return DpiUtilities.GetDpiFromRect(ref bounds);
					}
				default:
					return (int)Math.Ceiling(DrawUtility.ScreenDpi.Width);
			}
		}
		#endregion //GetScreenDpi	
	
		#region GetSystemDpi
		/// <summary>
		/// Returns the DPI currently being used for the current process.
		/// </summary>
		public static int GetSystemDpi()
		{
			InitializeDpiHelper();
			switch (DpiAwarenessResolved)
			{
				case InfragisticsDpiAwareness.DpiUnaware:
					return 96;
				case InfragisticsDpiAwareness.SystemDpiAware:
				case InfragisticsDpiAwareness.PerMonitorDpiAware:
					return (int)Math.Ceiling(DrawUtility.ScreenDpi.Width);
				default:
					return (int)Math.Ceiling(DrawUtility.ScreenDpi.Width);
			}
		}
		#endregion //GetSystemDpi
	
		#region GetSystemScaleFactor
		/// <summary>
		/// Returns the conversion factor based on the DPI value currently being used for the current process.
		/// </summary>
		public static float GetSystemScaleFactor()
		{
			InitializeDpiHelper();
			return GetSystemDpi() / 96f;
		}
		#endregion // GetSystemScaleFactor

		#region ConvertToScaledDpi

		/// <summary>
		/// Scales the specified value based on the DPI value of the specified control.
		/// </summary>
		/// <param name="control">The control to use to look up its DPI</param>
		/// <param name="dpiUnawareValue">The value to be scaled obtained from a DPI unaware environment</param>
		public static int ConvertToScaledDpi(Control control, int dpiUnawareValue)
		{
			InitializeDpiHelper();
			// Return the unscaled value if no control was provided
			if (control == null)
				return dpiUnawareValue;

			// The float overload already returns a whole number, so Ceiling here does not change
			// it. For example, 13 at 1.25 gives 16.25, which rounds to 16.
			return (int)Math.Ceiling(DpiUtilities.ConvertToScaledDpi(control, (float) dpiUnawareValue));	
		}

		/// <summary>
		/// Scales the specified value based on the DPI value of the specified control.
		/// </summary>
		/// <param name="control">The control to use to look up its DPI</param>
		/// <param name="dpiUnawareValue">The value to be scaled obtained from a DPI unaware environment</param>
		public static float ConvertToScaledDpi(Control control, float dpiUnawareValue)
		{
			InitializeDpiHelper();
			// Return the unscaled value if no control was provided
			if (control == null)
				return dpiUnawareValue;

			// The result is rounded to a whole number even though the return type is float.
			return (int) Math.Round(GetControlDpiScalingFactor(control) * dpiUnawareValue);	
		} //ConvertToScaledDpi

		/// <summary>
		/// Scales the specified size based on the DPI value of the specified control.
		/// </summary>
		/// <param name="control">The control to use to look up its DPI</param>
		/// <param name="dpiUnawareSize">The size to be scaled obtained from a DPI unaware environment</param>
		public static Size ConvertToScaledDpi(Control control, Size dpiUnawareSize)
		{
			InitializeDpiHelper();
			// Return the unscaled value if no control was provided
			if (control == null)
				return dpiUnawareSize;

			float dpiScalingFactor = GetControlDpiScalingFactor(control);

			// Don't scale on 100% DPI
			if (dpiScalingFactor == 1.0)
				return dpiUnawareSize;

			// For example, (20, 30) at 1.25 gives (25, 37.5), which Size.Round turns into (25,
			// 38).
			return Size.Round(new SizeF(dpiUnawareSize.Width * dpiScalingFactor,
										dpiUnawareSize.Height * dpiScalingFactor));
		}
		#endregion //ConvertToScaledDpi

		#region ConvertToUnscaledDpi

		/// <summary>
		/// Unscales the specified value based on the DPI value of the specified control.
		/// </summary>
		/// <param name="control">The control to use to look up its DPI</param>
		/// <param name="dpiAwareValue">The value to be unscaled obtained from a DPI aware environment</param>
		public static int ConvertToUnscaledDpi(Control control, int dpiAwareValue)
		{
			InitializeDpiHelper();
			// Return the value if no control was provided
			if (control == null)
				return dpiAwareValue;

			float dpiScalingFactor = GetControlDpiScalingFactor(control);
			// Ceiling keeps an unscaled value from coming out short. For example, 25 at 1.5 gives
			// 16.67, which becomes 17.
			return (int)Math.Ceiling(dpiAwareValue / dpiScalingFactor);
		}

		/// <summary>
		/// Unscales the specified size based on the DPI value of the specified control.
		/// </summary>
		/// <param name="control">The control to use to look up its DPI</param>
		/// <param name="dpiAwareSize">The size to be unscaled obtained from a DPI aware environment</param>
		public static Size ConvertToUnscaledDpi(Control control, Size dpiAwareSize)
		{
			InitializeDpiHelper();
			// Return the unscaled value if no control was provided
			if (control == null)
				return dpiAwareSize;

			float dpiScalingFactor = GetControlDpiScalingFactor(control);

			// Don't scale on 100% DPI
			if (dpiScalingFactor == 1.0)
				return dpiAwareSize;

			// Rounding up here means scaling the result again gives at least the original size.
			return Size.Ceiling(new SizeF(dpiAwareSize.Width / dpiScalingFactor,
										  dpiAwareSize.Height / dpiScalingFactor));
		}
		#endregion // ConvertToUnscaledDpi

		#region AddDpiControlProxy

		private static void AddDpiControlProxy(Control control, Control proxyControl)
		{
			DpiControlProxies[control] = proxyControl;
		}
		#endregion // AddDpiControlProxy

		#region RemoveDpiControlProxy

		private static void RemoveDpiControlProxy(Control control)
		{
			DpiControlProxies.Remove(control);
		}
		#endregion // RemoveDpiControlProxy

		#region DpiChangedMessageHandlingEnabled
		/// <summary>
		/// Each UI thread gets its own proxy map. A ThreadStatic field is not initialised per
		/// thread, so the lazy getter below creates it on first use on each thread.
		/// </summary>
		[ThreadStatic]
		private static Dictionary<Control, Control> dpiControlProxies;
		private static Dictionary<Control, Control> DpiControlProxies
		{
			get
			{
				if (dpiControlProxies == null)
					dpiControlProxies = new Dictionary<Control, Control>();
			
				return dpiControlProxies;
			}
		}
		private static bool dpiChangedMessageHandlingEnabled;
		/// <summary>
		/// Indicates whether the control should attempt to respond to WM_DPICHANGED, WM_DPICHANGED_AFTERPARENT messages.
		/// </summary>
		internal static bool DpiChangedMessageHandlingEnabled
		{
			get
			{
				InitializeDpiHelper();
				return dpiChangedMessageHandlingEnabled;
			}
		}
		#endregion // DpiChangedMessageHandlingEnabled
		#endregion //Public Methods

		#region MaxInfragisticsDpiAwareness

		/// <summary>
		/// While this stays DpiUnaware, every DPI query returns 96 and every conversion returns its
		/// input unchanged.
		/// </summary>
		private static InfragisticsDpiAwareness maxInfragisticsDpiAwareness = InfragisticsDpiAwareness.DpiUnaware;
		/// <summary>
		/// Returns/Sets assembly-level setting for max DPI support.
		/// </summary>
		public static InfragisticsDpiAwareness MaxInfragisticsDpiAwareness
		{
			get { return maxInfragisticsDpiAwareness; }
			set { maxInfragisticsDpiAwareness = value; }
		}

		#endregion // MaxInfragisticsDpiAwareness
	}

}
