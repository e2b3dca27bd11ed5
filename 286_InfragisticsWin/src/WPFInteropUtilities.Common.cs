namespace Infragistics.Win
{
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.Reflection;
	using System.Security;
	using System.Security.Permissions;
	using System.Windows.Forms;

	using Infragistics.Shared;
	using Infragistics.Shared.Serialization;

	/// <summary>
	/// Miscellaneous utility methods for interopetability between WPF and Win Forms.
	/// </summary>
    public static class WPFInteropUtilities
	{
		#region Constants

        /// <summary>
        /// These are compared with ManifestModule.Name, so they are module file names, not assembly
        /// display names.
        /// </summary>
        private const string PRESENTATIONCORE = "PresentationCore.dll";
        private const string PRESENTATIONFRAMEWORK = "PresentationFramework.dll";
        private const string WINDOWSBASE = "WindowsBase.dll";
        private const string WINDOWSFORMSINTEGRATION = "WindowsFormsIntegration.dll";

        /// <summary>
        /// Full type names are looked up by reflection, so this library needs no compile-time
        /// reference to the WPF assemblies.
        /// </summary>
        private const string WINDOW = "System.Windows.Window";
        private const string APPLICATION = "System.Windows.Application";
        private const string FOCUSMANAGER = "System.Windows.Input.FocusManager";
        private const string DEPENDENCYOBJECT = "System.Windows.DependencyObject";
        private const string WINDOWINTEROPHELPER = "System.Windows.Interop.WindowInteropHelper";
        private const string WINFORMSADAPTER = "System.Windows.Forms.Integration.WinFormsAdapter";
        private const string WINDOWSFORMSHOST = "System.Windows.Forms.Integration.WindowsFormsHost";

        #endregion

        /// <summary>
        /// Set at the start of each scan, so the scan runs once. OnAssemblyLoad clears it when one
        /// of the four assemblies loads later, so the next call scans again and picks it up.
        /// </summary>
        private static bool assembliesResolved = false;
        private static bool assemblyLoadHooked = false;
        private static Assembly assemblyPresentationCore;
        private static Assembly assemblyPresentationFramework;
        private static Assembly assemblyWindowsBase;
        private static Assembly assemblyWindowsFormsIntegration;
        private static Type typeWindow;
        private static Type typeApplication;
        private static Type typeFocusManager;
        private static Type typeDependencyObject;
        private static Type typeWindowInteropHelper;
        private static Type typeWindowsFormsHost;
        private static Type typeWinFormsAdapter;

        private static Assembly AssemblyPresentationCore
        {
            get
            {
                ResolveWpfAssemblies();

                return WPFInteropUtilities.assemblyPresentationCore;
            }
        }

        private static Assembly AssemblyPresentationFramework
        {
            get
            {
                ResolveWpfAssemblies();

                return WPFInteropUtilities.assemblyPresentationFramework;
            }
        }

        private static Assembly AssemblyWindowsBase
        {
            get
            {
                ResolveWpfAssemblies();

                return WPFInteropUtilities.assemblyWindowsBase;
            }
        }

        private static Assembly AssemblyWindowsFormsIntegration
        {
            get
            {
                ResolveWpfAssemblies();

                return WPFInteropUtilities.assemblyWindowsFormsIntegration;
            }
        }

        private static Type TypeApplication
        {
            get
            {
                // A failed type lookup is repeated on each access; the assembly scan behind it
                // runs again only after one of the four assemblies has loaded.
                if (WPFInteropUtilities.typeApplication == null)
                {
                    Assembly asm = WPFInteropUtilities.AssemblyPresentationFramework;

                    if (asm != null)
                        WPFInteropUtilities.typeApplication = asm.GetType(APPLICATION);
                }

                return WPFInteropUtilities.typeApplication;
            }
        }

        private static Type TypeWindow
        {
            get
            {
                if (WPFInteropUtilities.typeWindow == null)
                {
                    Assembly asm = WPFInteropUtilities.AssemblyPresentationFramework;

                    if (asm != null)
                        WPFInteropUtilities.typeWindow = asm.GetType(WINDOW);
                }

                return WPFInteropUtilities.typeWindow;
            }
        }

        private static Type TypeFocusManager
        {
            get
            {
                if (WPFInteropUtilities.typeFocusManager == null)
                {
                    Assembly asm = WPFInteropUtilities.AssemblyPresentationCore;

                    if (asm != null)
                        WPFInteropUtilities.typeFocusManager = asm.GetType(FOCUSMANAGER);
                }

                return WPFInteropUtilities.typeFocusManager;
            }
        }

        private static Type TypeDependencyObject
        {
            get
            {
                if (WPFInteropUtilities.typeDependencyObject == null)
                {
                    Assembly asm = WPFInteropUtilities.AssemblyWindowsBase;

                    if (asm != null)
                        WPFInteropUtilities.typeDependencyObject = asm.GetType(DEPENDENCYOBJECT);
                }

                return WPFInteropUtilities.typeDependencyObject;
            }
        }

        private static Type TypeWindowInteropHelper
        {
            get
            {
                if (WPFInteropUtilities.typeWindowInteropHelper == null)
                {
                    Assembly asm = WPFInteropUtilities.AssemblyPresentationFramework;

                    if (asm != null)
                        WPFInteropUtilities.typeWindowInteropHelper = asm.GetType(WINDOWINTEROPHELPER);
                }

                return WPFInteropUtilities.typeWindowInteropHelper;
            }
        }

        private static Type TypeWindowsFormsHost
        {
            get
            {
                if (WPFInteropUtilities.typeWindowsFormsHost == null)
                {
                    Assembly asm = WPFInteropUtilities.AssemblyWindowsFormsIntegration;

                    if (asm != null)
                        WPFInteropUtilities.typeWindowsFormsHost = asm.GetType(WINDOWSFORMSHOST);
                }

                return WPFInteropUtilities.typeWindowsFormsHost;
            }
        }

        private static Type TypeWinFormsAdapter
        {
            get
            {
                if (WPFInteropUtilities.typeWinFormsAdapter == null)
                {
                    Assembly asm = WPFInteropUtilities.AssemblyWindowsFormsIntegration;

                    if (asm != null)
                        WPFInteropUtilities.typeWinFormsAdapter = asm.GetType(WINFORMSADAPTER);
                }

                return WPFInteropUtilities.typeWinFormsAdapter;
            }
        }

        private static void ResolveWpfAssemblies()
        {
            if (assembliesResolved)
                return;

            WPFInteropUtilities.assembliesResolved = true;

            try
            {
                if (!WPFInteropUtilities.assemblyLoadHooked)
                {
                    AppDomain.CurrentDomain.AssemblyLoad += OnAssemblyLoad;
                    WPFInteropUtilities.assemblyLoadHooked = true;
                }

                if (Utilities.CanAssert)
                    new ReflectionPermission(ReflectionPermissionFlag.MemberAccess).Assert();

                Assembly[] assemblies = AppDomain.CurrentDomain.GetAssemblies();

                foreach (Assembly assembly in assemblies)
                {
                    // Stops scanning once all four assemblies have been found.
                    if (null != WPFInteropUtilities.assemblyPresentationCore &&
                        null != WPFInteropUtilities.assemblyPresentationFramework &&
                        null != WPFInteropUtilities.assemblyWindowsBase &&
                        null != WPFInteropUtilities.assemblyWindowsFormsIntegration)
                        break;

                    switch ( assembly.ManifestModule.Name )
                    {
                        case PRESENTATIONCORE:
                            WPFInteropUtilities.assemblyPresentationCore = assembly;
                            break;
                        case PRESENTATIONFRAMEWORK:
                            WPFInteropUtilities.assemblyPresentationFramework = assembly;
                            break;
                        case WINDOWSBASE:
                            WPFInteropUtilities.assemblyWindowsBase = assembly;
                            break;
                        case WINDOWSFORMSINTEGRATION:
                            WPFInteropUtilities.assemblyWindowsFormsIntegration = assembly;
                            break;
                    }


                }
            }
            catch ( SecurityException )
            {
                // A SecurityException during the scan does not cause another attempt.
                AppDomain.CurrentDomain.AssemblyLoad -= OnAssemblyLoad;
            }

        }

        private static void OnAssemblyLoad(object sender, AssemblyLoadEventArgs args)
        {
            Assembly assembly = args.LoadedAssembly;

            // A dynamic assembly is not asked for its module while it is being built (on Mono that
            // would add one), so it always causes another scan, which looks at it as before.
            if (assembly.IsDynamic)
            {
                WPFInteropUtilities.assembliesResolved = false;
                return;
            }

            switch ( assembly.ManifestModule.Name )
            {
                case PRESENTATIONCORE:
                case PRESENTATIONFRAMEWORK:
                case WINDOWSBASE:
                case WINDOWSFORMSINTEGRATION:
                    WPFInteropUtilities.assembliesResolved = false;
                    break;
            }
        }

        /// <summary>
        /// Given a <b>System.Windows.Forms.Control</b>, return the System.Windows.Window in which this control lies.
        /// </summary>
        /// <param name="control">The control for which to get the Window.</param>
        /// <returns>Returns an object of type System.Windows.Window if the control lies within a WPF Window.  Returns null if the control does not lie within a WPF Window.</returns>
		[EditorBrowsable( EditorBrowsableState.Never )]
        public static object GetWpfWindow( System.Windows.Forms.Control control )
        {
            if ( control == null )
                return null;

            Type typeWindow = TypeWindow;

            if ( typeWindow == null )
                return null;

            try
            {
                if ( Utilities.CanAssert )
                    new ReflectionPermission(ReflectionPermissionFlag.MemberAccess).Assert();

                Control topControl = control;

                // Walks up to the outermost parent. A control hosted in WPF ends at the
                // integration adapter.
                Control parent = Utilities.GetParent( topControl );
                while ( null != parent )
                {
                    topControl = parent;
                    parent = Utilities.GetParent( topControl );
                }

                Type typeTop = topControl.GetType();

                // Compared by full name so the adapter type itself does not have to be resolved
                // first.
                if ( typeTop.FullName == WINFORMSADAPTER )
                {
                    // Reads the adapter's private "_host" field, which holds the hosting element.
                    // This depends on that private field name in the integration assembly.
                    object hostObject = typeTop.InvokeMember( "_host", BindingFlags.NonPublic | BindingFlags.Instance | BindingFlags.GetField, null, topControl, null );

                    if ( hostObject == null )
                        return null;

                    // Static Window.GetWindow returns null when the host is not inside a Window.
                    return typeWindow.GetMethod( "GetWindow" ).Invoke( null, new [] { hostObject } );
                }

                return null;
            }
            catch ( SecurityException )
            {
                return null;
            }
        }

        /// <summary>
        /// Determines if the specified <b>System.Windows.Forms.Control</b> lies inside a WPF Window that is currently active.
        /// </summary>
        /// <param name="control">The <b>System.Windows.Forms.Control</b> to evaluate.</param>
        /// <param name="checkOwnedForms">Specifies whether System.Windows.Forms.Form objects that are owned by the WPF Window should be evaluated.  If true and one of these owned forms is active, this method will still return true.</param>
        /// <returns>true if the specified <b>System.Windows.Forms.Control</b> lies inside an active WPF Window; otherwise, false.</returns>
		[EditorBrowsable( EditorBrowsableState.Never )]
        public static bool IsControlOnActiveWpfWindow( System.Windows.Forms.Control control, bool checkOwnedForms = false )
        {
			try
			{
				if ( Utilities.CanAssert )
					new ReflectionPermission(ReflectionPermissionFlag.MemberAccess).Assert();

            Type typeWindow = TypeWindow;

            if ( typeWindow == null )
                return false;

            object window = GetWpfWindow( control );

            if ( window != null )
            {
                    // IsActive is read by reflection; the cast assumes it returns bool.
                    if ( (bool)typeWindow.InvokeMember( "IsActive", BindingFlags.Public | BindingFlags.Instance | BindingFlags.GetProperty, null, window, null ) )
                        return true;

                // When the window itself is not active, a form it owns in the foreground can still
                // count as active.
                if ( checkOwnedForms )
                    return IsActiveFormOwned( window );
            }
            }
            catch ( SecurityException )
            {
            }

            return false;
        }

		/// <summary>
		/// Determines if the specified <b>System.Windows.Forms.Control</b> lies inside a WPF Window that is flagged as Topmost.
		/// </summary>
		/// <param name="control">The <b>System.Windows.Forms.Control</b> to evaluate.</param>
		/// <returns>true if the specified <b>System.Windows.Forms.Control</b> lies inside an active WPF Window with the Topmost attribute set to true; otherwise false.</returns>
		[EditorBrowsable( EditorBrowsableState.Never )]
		public static bool IsControlOnTopMostWindow( System.Windows.Forms.Control control )
		{
			try
			{
				if ( Utilities.CanAssert )
					new ReflectionPermission(ReflectionPermissionFlag.MemberAccess).Assert();

				IntPtr hWnd = GetWpfWindowHandle( control );

				// Tests the WS_EX_TOPMOST bit in the native window's extended style.
				if ( hWnd != IntPtr.Zero )
					return NativeWindowMethods.AreBitsPresent( NativeWindowMethods.GetWindowLong( hWnd, (int)WindowsStyle.GWL_EXSTYLE ), (int)WindowExtendedStyles.WS_EX_TOPMOST );
			}
			catch ( SecurityException )
			{
			}

			return false;
		}

		/// <summary>
		/// Adds an event handler to another object's event via reflection.
		/// </summary>
		/// <param name="eventTarget">The object with the event.  eventTarget.eventName(event) will be hooked-up to the specified handler method.</param>
		/// <param name="eventName">The name of the event on eventTarget.  eventTarget.eventName(event) will be hooked-up to the specified handler method.</param>
		/// <param name="handlerTarget">The object with the event handler.</param>
		/// <param name="handlerMethod">The name of the method on handlerTarget which will act as an event handler.</param>
		/// <param name="bindingFlags">The BindingFlags used to determine which overload of the handlerMethod to use.</param>
		/// <param name="paramTypes">The ParamType array used to determine which overload of the handlerMethod to use.</param>
		/// <param name="paramModifiers">The ParameterModifier array used to determine which overload of the handlerMethod to use.</param>
		[EditorBrowsable( EditorBrowsableState.Never )]
		public static void AddEventHanderViaReflection( object eventTarget, string eventName, object handlerTarget, string handlerMethod, BindingFlags bindingFlags, Type[] paramTypes = null, ParameterModifier[] paramModifiers = null )
		{
			try
			{
				if ( Utilities.CanAssert )
					new ReflectionPermission(ReflectionPermissionFlag.MemberAccess).Assert();

				// Only SecurityException is caught. An unknown event name fails on
				// ei.EventHandlerType, and a method whose signature does not fit makes
				// CreateDelegate throw.
				EventInfo ei = eventTarget.GetType().GetEvent( eventName );
				MethodInfo mi = handlerTarget.GetType().GetMethod( handlerMethod, bindingFlags, null, paramTypes, paramModifiers );
				Delegate del = Delegate.CreateDelegate( ei.EventHandlerType, handlerTarget, mi );
				ei.AddEventHandler( eventTarget, del );
			}
			catch ( SecurityException )
			{
			}
		}

		/// <summary>
		/// Removes an event handler from an event of another object via reflection.
		/// </summary>
		/// <param name="eventTarget">The object with the event.  eventTarget.eventName(event) is the event.</param>
		/// <param name="eventName">The name of the event on eventTarget.  eventTarget.eventName(event) is the event.</param>
		/// <param name="handlerTarget">The object with the event handler.</param>
		/// <param name="handlerMethod">The name of the method on handlerTarget which is currently the event handler.</param>
		/// <param name="bindingFlags">The BindingFlags used to determine which overload of the handlerMethod to use.</param>
		/// <param name="paramTypes">The ParamType array used to determine which overload of the handlerMethod to use.</param>
		/// <param name="paramModifiers">The ParameterModifier array used to determine which overload of the handlerMethod to use.</param>
		[EditorBrowsable( EditorBrowsableState.Never )]
		public static void RemoveEventHanderViaReflection( object eventTarget, string eventName, object handlerTarget, string handlerMethod, BindingFlags bindingFlags, Type[] paramTypes = null, ParameterModifier[] paramModifiers = null )
		{
			try
			{
				if ( Utilities.CanAssert )
					new ReflectionPermission(ReflectionPermissionFlag.MemberAccess).Assert();

				EventInfo ei = eventTarget.GetType().GetEvent( eventName );
				MethodInfo mi = handlerTarget.GetType().GetMethod( handlerMethod, bindingFlags, null, paramTypes, paramModifiers );
				// Removal works because a delegate built from the same target and method compares
				// equal to the one that was added.
				Delegate del = Delegate.CreateDelegate( ei.EventHandlerType, handlerTarget, mi );
				ei.RemoveEventHandler( eventTarget, del );
			}
			catch ( SecurityException )
			{
			}
		}

        /// <summary>
        /// Returns a <b>WinFormsAdapter</b> that is associated with a <b>System.Windows.Forms.Control</b>, which is contained within the active WPF Window. This is useful because
        /// WPF.Application.Current.Windows can return a Window handle, but the correct <b>Control</b> is not always active in the WPF window.  This method will find 
        /// the active <b>Control</b>, which is found within the <b>WinFormsAdapter</b>.
        /// </summary>
        /// <returns>System.Windows.Forms.Control if the window lies within a <b>System.Windows.Forms.Integration.WinFormsAdapter</b>.  <b>null</b> otherwise.</returns>
		[EditorBrowsable( EditorBrowsableState.Never )]
        public static System.Windows.Forms.Control GetActiveWinFormsControl( out bool foundWpfWindow )
        {
            // Set to true as soon as an active WPF window is found, even if no WinForms control
            // inside it has focus.
            foundWpfWindow = false;

			try
			{
				if ( Utilities.CanAssert )
					new ReflectionPermission(ReflectionPermissionFlag.MemberAccess).Assert();

            Type typeFocusManager = TypeFocusManager;
            Type typeDependencyObject = TypeDependencyObject;
            Type typeWindowsFormsHost = TypeWindowsFormsHost;
            Type typeWinFormsAdapter = TypeWinFormsAdapter;

            if ( typeFocusManager == null || typeDependencyObject == null || typeWinFormsAdapter == null || typeWindowsFormsHost == null )
                return null;

            object window = GetActiveWpfWindow();

            if ( window == null )
                return null;

            foundWpfWindow = true;

            // The DependencyObject overload is selected explicitly by its parameter types.
            object focusedElement = typeFocusManager.GetMethod( "GetFocusedElement", BindingFlags.Public | BindingFlags.Static, null, new Type[] { typeDependencyObject }, new ParameterModifier[0] ).Invoke( null, new [] { window } );

            if ( focusedElement == null )
                return null;

            Type typeElement = focusedElement.GetType();

			// The focused element may be either the host or the adapter; both expose a Child
			// property.
			if ( typeElement == typeWindowsFormsHost ||
				typeElement.IsSubclassOf( typeWindowsFormsHost ) ||
				typeElement == typeWinFormsAdapter ||
				typeElement.IsSubclassOf( typeWinFormsAdapter ) )
            {
                // The "as" cast yields null when Child is not a WinForms Control.
                Control control = typeElement.GetProperty( "Child", BindingFlags.Public | BindingFlags.Instance ).GetValue( focusedElement, null ) as System.Windows.Forms.Control;

                // drill down into the control hierarchy to find the correct "control" that has focus
                // since a Panel is also an IContainerControl, we'll consider that the drill-down's stopping point
                while ( control is System.Windows.Forms.IContainerControl )
                {
                    System.Windows.Forms.Control activeControl = ( (System.Windows.Forms.IContainerControl)control ).ActiveControl;

                    if ( activeControl == null )
                        break;

                    control = activeControl;
                }

                return control;
            }

            return null;
			}
			catch ( SecurityException )
			{
				return null;
			}
		}

        private static object CreateWindowInteropHelper( object window )
        {
            Type typeWindowInteropHelper = WPFInteropUtilities.TypeWindowInteropHelper;
            Type typeWindow = WPFInteropUtilities.TypeWindow;

            if ( typeWindowInteropHelper == null || typeWindow == null )
                return null;

            // The WindowInteropHelper constructor takes the Window instance.
            return Activator.CreateInstance( typeWindowInteropHelper, new [] { window } );
        }

        /// <summary>
        /// Returns a native WPF window object address for the Window that contains the specified <b>System.Windows.Forms.Control</b>.
        /// </summary>
        /// <param name="control">The <b>System.Windows.Forms.Control</b> for which to acquire a WPF Window handle.</param>
        /// <returns>IntPtr object containing the address of the native WPF Window that contains the control.  IntPtr.Zero if the control does not lie within a WPF Window.</returns>
		[EditorBrowsable( EditorBrowsableState.Never )]
        public static IntPtr GetWpfWindowHandle( System.Windows.Forms.Control control )
        {
            return GetHandle( GetWpfWindow( control ) );
        }

        /// <summary>
        /// Sets a <b>System.Windows.Forms.Form</b> object as being owned by a WPF Window that has the specified <b>System.Windows.Forms.Control</b>.
        /// </summary>
        /// <param name="hostControl">The object that is hosting the child form or any other form. This will limit which WPF Window will parent the form (TopLevel).</param>
        /// <param name="childForm">The child form to set.</param>
        /// <returns>true if the form was successfully assigned as a child of the WPF window.</returns>
		[EditorBrowsable( EditorBrowsableState.Never )]
        public static bool SetWindowAsOwner( System.Windows.Forms.Control hostControl, System.Windows.Forms.Form childForm )
        {
            IntPtr parent = GetWpfWindowHandle( hostControl );

            if ( parent != IntPtr.Zero )
            {
                // For a top-level window, GWL_HWNDPARENT sets the owner, not the parent, so the
                // form stays above the WPF window. Reading Handle creates the form's handle if it
                // does not exist yet.
                NativeWindowMethods.SetWindowLong( childForm.Handle, NativeWindowMethods.GWL_HWNDPARENT, parent );

                return true;
            }

            return false;
        }

		/// <summary>
		/// Returns the native window handle of the specified WPF window.
		/// </summary>
		/// <returns>IntPtr object containing the address of the native WPF Window.  IntPtr.Zero if no handle could be obtained.</returns>
		[EditorBrowsable( EditorBrowsableState.Never )]
        private static IntPtr GetHandle( object window )
        {
            if ( window != null )
            {
                object interopHelper = CreateWindowInteropHelper( window );

                if ( interopHelper != null )
                {
                    // Handle is IntPtr.Zero until the WPF window's native window has been created.
                    PropertyInfo wih = WPFInteropUtilities.TypeWindowInteropHelper.GetProperty( "Handle", BindingFlags.Instance | BindingFlags.Public );

                    if ( wih != null )
                        return (IntPtr)wih.GetValue( interopHelper, null );
                }
            }

            return IntPtr.Zero;
        }

        /// <summary>
        /// Returns a <b>WPF System.Windows.Window</b> object that represents the active WPF Window, if any.
        /// </summary>
        /// <returns>A <b>System.Windows.Window</b> that is currently active.</returns>
		[EditorBrowsable( EditorBrowsableState.Never )]
        public static object GetActiveWpfWindow()
        {
			try
			{
				if ( Utilities.CanAssert )
					new ReflectionPermission(ReflectionPermissionFlag.MemberAccess).Assert();

            Type typeWindow = TypeWindow;
            Type typeApplication = TypeApplication;

            if ( typeWindow == null || typeApplication == null )
                return null;

            // Application.Current is null when no WPF Application object exists, for example when
            // WPF windows are shown from a WinForms application.
            PropertyInfo pi = typeApplication.GetProperty( "Current", BindingFlags.Public | BindingFlags.Static );

            if ( pi == null )
                return null;

            object app = pi.GetValue( null, null );

            if ( app == null )
                return null;

            pi = typeApplication.GetProperty( "Windows", BindingFlags.Public | BindingFlags.Instance );

            System.Collections.IEnumerable windows = pi.GetValue( app, null ) as System.Collections.IEnumerable;

            if ( windows == null )
                return null;

            var iterator = windows.GetEnumerator();

            while ( iterator.MoveNext() )
            {
                object window = iterator.Current;

                // Returns the first window in Application.Windows whose IsActive is true.
                pi = typeWindow.GetProperty( "IsActive", BindingFlags.Public | BindingFlags.Instance );

                if ( (bool)pi.GetValue( window, null ) )
                    return window;
            }

            return null;
			}
			catch ( SecurityException )
			{
				return null;
			}
		}

        /// <summary>
        /// Determines if the active form is owned by the WPF window.
        /// </summary>
        /// <param name="window">The WPF Window to compare.</param>
        /// <returns>true If the active form is owned; otherwise false.</returns>
        public static bool IsActiveFormOwned( object window )
        {
            try
            {
                // Asserted for the native foreground-window and window-long calls below.
                if ( Utilities.CanAssert )
                    new UIPermission( UIPermissionWindow.AllWindows ).Assert( );

            IntPtr hWnd = GetHandle( window );

            if ( hWnd == IntPtr.Zero )
                return false;

                IntPtr foregroundWindow = NativeWindowMethods.GetForegroundWindow();

            // Follows the owner chain upward from the foreground window until it reaches the WPF
            // window or the chain ends at zero.
            while ( foregroundWindow != IntPtr.Zero )
            {
                if ( hWnd == foregroundWindow )
                    return true;

                foregroundWindow = NativeWindowMethods.GetWindowLong( foregroundWindow, NativeWindowMethods.GWL_HWNDPARENT );
            }
            }
            catch ( SecurityException )
            {
            }

            return false;
        }
	}
}
