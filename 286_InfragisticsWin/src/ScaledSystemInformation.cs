using System;
using System.Drawing;
using System.Reflection;
using System.Runtime.Serialization.Formatters.Soap;
using Microsoft.Win32;
using System.Windows.Forms;
using System.Runtime.InteropServices;

namespace Infragistics.Win
{
    /// <summary>
    /// Provides system information values, like the system metrics available through GetSystemMetrics() in the User32.dll.
    /// Supports per-monitor DPI awareness.
    /// </summary>
    public static class ScaledSystemInformation
    {
        #region Private Methods

        /// <summary>
        /// Filters reflected SystemInformation properties down to those that map to a
        /// GetSystemMetrics value and hold an int or a Size.
        /// </summary>
        private static bool IsValidProperty(PropertyInfo prop)
        {
            // Property must return a type that is either an integer or size
            if (prop.PropertyType.IsAssignableFrom(typeof(int)) ||
                prop.PropertyType.IsAssignableFrom(typeof(System.Drawing.Size)))
            {
                // A property name that is not listed falls to the default and is left out, so a
                // newly added property needs an explicit case.
                switch (prop.Name)
                {
                    // Exclude properties that do not map as GetSystemMetric values
                    case "DoubleClickTime":
                    case "MouseButtons":
                    case "MouseWheelScrollLines":
                    case "MonitorCount":

                    case "FontSmoothingContrast":
                    case "FontSmoothingType":
                    case "KeyboardDelay":
                    case "KeyboardSpeed":
                    case "MouseHoverTime":
                    case "MouseSpeed":
                    case "MenuShowDelay":
                    case "ActiveWindowTrackingDelay":
                    case "BorderMultiplierFactor":
                    case "CaretBlinkTime":
                    case "MouseWheelScrollDelta":
                    case "VirtualScreen":
                        return false;


                    // Exclude properties that have undocumented values for GetSystemMetric()
                    case "CaretWidth":
                    case "MouseHoverSize":
                    case "MenuBarButtonSize":
                    case "SizingBorderWidth":
                    case "SmallCaptionButtonSize":
                        return false;


                    // Size properties that are not DPI aware hard-coded values.
                    // In their case, we need to scale the returned value ourselves based on the monitor DPI
                    case "Border3DSize":
                    case "BorderSize":
                    case "FixedFrameBorderSize":
                    case "HorizontalFocusThickness":
                    case "KanjiWindowHeight":
                    case "MinimizedWindowSize":
                    case "MinimizedWindowSpacingSize":
                    case "PrimaryMonitorSize":
                    case "PrimaryMonitorMaximizedWindowSize":
                    case "VerticalFocusThickness":
                        return true;


                    // Include all other system metrics
                    case "CaptionButtonSize":
                    case "CaptionHeight":
                    case "CursorSize":
                    case "DoubleClickSize":
                    case "DragSize":
                    case "FrameBorderSize":
                    case "HorizontalResizeBorderThickness":
                    case "HorizontalScrollBarArrowWidth":
                    case "HorizontalScrollBarHeight":
                    case "HorizontalScrollBarThumbWidth":
                    case "IconHorizontalSpacing":
                    case "IconSize":
                    case "IconSpacingSize":
                    case "IconVerticalSpacing":
                    case "MaxWindowTrackSize":
                    case "MenuButtonSize":
                    case "MenuCheckSize":
                    case "MenuHeight":
                    case "MinimumWindowSize":
                    case "MinWindowTrackSize":
                    case "SmallIconSize":
                    case "ToolWindowCaptionButtonSize":
                    case "ToolWindowCaptionHeight":
                    case "VerticalResizeBorderThickness":
                    case "VerticalScrollBarArrowHeight":
                    case "VerticalScrollBarThumbHeight":
                    case "VerticalScrollBarWidth":
                        return true;

                    default:
                        return false;
                }
            }
            else
            {
                return false;
            }
        }

        /// <summary>
        /// Maps a property name to the metric names that make it up: one name for an int, or an X
        /// and Y name for a Size. Returns null for names it doesn't know, so callers must handle
        /// null.
        /// </summary>
        private static string[] GetNativeWindowMethodsSystemMetricsStrings(PropertyInfo prop)
        {
            switch (prop.Name)
            {
                case "Border3DSize":
                    return new string[] { "SM_CXEDGE", "SM_CYEDGE" };

                case "BorderSize":
                    return new string[] { "SM_CXBORDER", "SM_CYBORDER" };

                case "DoubleClickSize":
                    return new string[] { "SM_CXDOUBLECLK", "SM_CYDOUBLECLK" };

                case "DragSize":
                    return new string[] { "SM_CXDRAG", "SM_CYDRAG" };

                case "FixedFrameBorderSize":
                    return new string[] { "SM_CXFIXEDFRAME", "SM_CYFIXEDFRAME" };

                case "HorizontalFocusThickness":
                    return new string[] { "SM_CXFOCUSBORDER" };

                case "KanjiWindowHeight":
                    return new string[] { "SM_CYKANJIWINDOW" };

                case "MinimizedWindowSize":
                    return new string[] { "SM_CXMINIMIZED", "SM_CYMINIMIZED" };

                case "MinimizedWindowSpacingSize":
                    return new string[] { "SM_CXMINSPACING", "SM_CYMINSPACING" };

                case "PrimaryMonitorMaximizedWindowSize":
                    return new string[] { "SM_CXMAXIMIZED", "SM_CYMAXIMIZED" };

                case "PrimaryMonitorSize":
                    return new string[] { "SM_CXSCREEN", "SM_CYSCREEN" };

                case "VerticalFocusThickness":
                    return new string[] { "SM_CYFOCUSBORDER" };

                case "CaptionHeight":
                    return new string[] { "SM_CYCAPTION" };

                case "CaptionButtonSize":
                    return new string[] { "SM_CXSIZE", "SM_CYSIZE" };

                case "CursorSize":
                    return new string[] { "SM_CXCURSOR", "SM_CYCURSOR" };

                case "FrameBorderSize":
                    return new string[] { "SM_CXFRAME", "SM_CYFRAME" };

                case "HorizontalResizeBorderThickness":
                    return new string[] { "SM_CXFRAME" };

                case "HorizontalScrollBarArrowWidth":
                    return new string[] { "SM_CXHSCROLL" };

                case "HorizontalScrollBarHeight":
                    return new string[] { "SM_CYHSCROLL" };

                case "HorizontalScrollBarThumbWidth":
                    return new string[] { "SM_CXHTHUMB" };

                case "IconHorizontalSpacing":
                    return new string[] { "SM_CXICONSPACING" };

                case "IconSize":
                    return new string[] { "SM_CXICON", "SM_CYICON" };

                case "IconSpacingSize":
                    return new string[] { "SM_CXICONSPACING", "SM_CYICONSPACING" };

                case "IconVerticalSpacing":
                    return new string[] { "SM_CYICONSPACING" };

                case "MaxWindowTrackSize":
                    return new string[] { "SM_CXMAXTRACK", "SM_CYMAXTRACK" };

                case "MenuButtonSize":
                    return new string[] { "SM_CXMENUSIZE", "SM_CYMENUSIZE" };

                case "MenuCheckSize":
                    return new string[] { "SM_CXMENUCHECK", "SM_CYMENUCHECK" };

                case "MenuHeight":
                    return new string[] { "SM_CYMENU" };

                case "MinimumWindowSize":
                    return new string[] { "SM_CXMIN", "SM_CYMIN" };

                case "MinWindowTrackSize":
                    return new string[] { "SM_CXMINTRACK", "SM_CYMINTRACK" };

                case "SmallIconSize":
                    return new string[] { "SM_CXSMICON", "SM_CYSMICON" };

                case "ToolWindowCaptionButtonSize":
                    return new string[] { "SM_CXSMSIZE", "SM_CYSMSIZE" };

                case "ToolWindowCaptionHeight":
                    return new string[] { "SM_CYSMCAPTION" };

                case "VerticalResizeBorderThickness":
                    return new string[] { "SM_CYFRAME" };

                case "VerticalScrollBarArrowHeight":
                    return new string[] { "SM_CYVSCROLL" };

                case "VerticalScrollBarThumbHeight":
                    return new string[] { "SM_CYVTHUMB" };

                case "VerticalScrollBarWidth":
                    return new string[] { "SM_CXVSCROLL" };

                default:
                    return null;
            }
        }


        #endregion //Private Methods

        #region Static Methods

        #region GetBorder3DSize
        /// <summary>
        /// Returns the value of SM_CXEDGE and SM_CYEDGE.
        /// </summary>
        public static System.Drawing.Size GetBorder3DSize(Control control)
        {
            int width;
            // The try call reports false when the per-DPI metric call can't be used. The fallback
            // then rescales the Windows Forms value instead.
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXEDGE, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.Border3DSize);
            }

            // The height is fetched only once the width call has worked, so the second call is
            // expected to work as well. Its result is not checked, so a failure would leave
            // whatever it writes to the out value.
            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYEDGE, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetBorderSize
        /// <summary>
        /// Returns the value of SM_CXBORDER and SM_CYBORDER
        /// </summary>
        public static System.Drawing.Size GetBorderSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXBORDER, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.BorderSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYBORDER, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetCaptionButtonSize
        /// <summary>
        /// Returns the value of SM_CXSIZE and SM_CYSIZE
        /// </summary>
        public static System.Drawing.Size GetCaptionButtonSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXSIZE, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.CaptionButtonSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYSIZE, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetCaptionHeight
        /// <summary>
        /// Returns the value of SM_CYCAPTION
        /// </summary>
        public static int GetCaptionHeight(Control control)
        {
            int height;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYCAPTION, control, out height))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.CaptionHeight);
            }

            return height;
        }

        #endregion

        #region GetCursorSize
        /// <summary>
        /// Returns the value of SM_CXCURSOR and SM_CYCURSOR.
        /// </summary>
        public static System.Drawing.Size GetCursorSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXCURSOR, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.CursorSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYCURSOR, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetDoubleClickSize
        /// <summary>
        /// Returns the value of SM_CXDOUBLECLK and SM_CYDOUBLECLK
        /// </summary>
        public static System.Drawing.Size GetDoubleClickSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXDOUBLECLK, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.DoubleClickSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYDOUBLECLK, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetDragSize
        /// <summary>
        /// Returns the value of SM_CXDRAG and SM_CYDRAG.
        /// </summary>
        public static System.Drawing.Size GetDragSize(Control control)
        {
            int width;
            // This reads the drag metrics, the same values the fallback reads through DragSize.
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXDRAG, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.DragSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYDRAG, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetFixedFrameBorderSize
        /// <summary>
        /// Returns the value of SM_CXFIXEDFRAME and SM_CYFIXEDFRAME
        /// </summary>
        public static System.Drawing.Size GetFixedFrameBorderSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXFIXEDFRAME, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.FixedFrameBorderSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYFIXEDFRAME, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetFrameBorderSize
        /// <summary>
        /// Returns the value of SM_CXFRAME and SM_CYFRAME
        /// </summary>
        public static System.Drawing.Size GetFrameBorderSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXFRAME, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.FrameBorderSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYFRAME, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetHorizontalFocusThickness
        /// <summary>
        /// Returns the value of SM_CXFOCUSBORDER
        /// </summary>
        public static int GetHorizontalFocusThickness(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXFOCUSBORDER, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.HorizontalFocusThickness);
            }

            return width;
        }
        #endregion

        #region GetHorizontalResizeBorderThickness
        /// <summary>
        /// Returns the value of SM_CXFRAME
        /// </summary>
        public static int GetHorizontalResizeBorderThickness(Control control)
        {
            int width;
            // Uses the same metric as the width of GetFrameBorderSize.
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXFRAME, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.HorizontalResizeBorderThickness);
            }

            return width;
        }
        #endregion

        #region GetHorizontalScrollBarArrowWidth
        /// <summary>
        /// Returns the value of SM_CXHSCROLL.
        /// </summary>
        public static int GetHorizontalScrollBarArrowWidth(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXHSCROLL, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.HorizontalScrollBarArrowWidth);
            }

            return width;
        }
        #endregion

        #region GetHorizontalScrollBarHeight
        /// <summary>
        /// Returns the value of SM_CYHSCROLL
        /// </summary>
        public static int GetHorizontalScrollBarHeight(Control control)
        {
            int height;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYHSCROLL, control, out height))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.HorizontalScrollBarHeight);
            }

            return height;
        }
        #endregion

        #region GetHorizontalScrollBarThumbWidth
        /// <summary>
        /// Returns the value of SM_CXHTHUMB
        /// </summary>
        public static int GetHorizontalScrollBarThumbWidth(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXHTHUMB, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.HorizontalScrollBarThumbWidth);
            }

            return width;
        }
        #endregion

        #region GetIconHorizontalSpacing
        /// <summary>
        /// Returns the value of SM_CXICONSPACING
        /// </summary>
        public static int GetIconHorizontalSpacing(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXICONSPACING, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.IconHorizontalSpacing);
            }

            return width;
        }
        #endregion

        #region GetIconSize
        /// <summary>
        /// Returns the value of SM_CXICON and SM_CYICON
        /// </summary>
        public static System.Drawing.Size GetIconSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXICON, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.IconSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYICON, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetIconSpacingSize
        /// <summary>
        /// Returns the value of SM_CXICONSPACING and SM_CYICONSPACING
        /// </summary>
        public static System.Drawing.Size GetIconSpacingSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXICONSPACING, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.IconSpacingSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYICONSPACING, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetIconVerticalSpacing
        /// <summary>
        /// Returns the value of SM_CYICONSPACING
        /// </summary>
        public static int GetIconVerticalSpacing(Control control)
        {
            int height;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYICONSPACING, control, out height))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.IconVerticalSpacing);
            }

            return height;
        }
        #endregion

        #region GetKanjiWindowHeight
        /// <summary>
        /// Returns the value of SM_CYKANJIWINDOW
        /// </summary>
        public static int GetKanjiWindowHeight(Control control)
        {
            int height;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYKANJIWINDOW, control, out height))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.KanjiWindowHeight);
            }

            return height;
        }
        #endregion

        #region GetMaxWindowTrackSize
        /// <summary>
        /// Returns the value of SM_CXMAXTRACK and SM_CYMAXTRACK
        /// </summary>
        public static System.Drawing.Size GetMaxWindowTrackSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXMAXTRACK, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.MaxWindowTrackSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYMAXTRACK, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetMenuButtonSize
        /// <summary>
        /// Returns the value of SM_CXMENUSIZE and SM_CYMENUSIZE
        /// </summary>
        public static System.Drawing.Size GetMenuButtonSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXMENUSIZE, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.MenuButtonSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYMENUSIZE, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetMenuCheckSize
        /// <summary>
        /// Returns the value of SM_CXMENUCHECK and SM_CYMENUCHECK
        /// </summary>
        public static System.Drawing.Size GetMenuCheckSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXMENUCHECK, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.MenuCheckSize);
            }

            int height = 0;
            // The height is read from the vertical metric.
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYMENUCHECK, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetMenuHeight
        /// <summary>
        /// Returns the value of SM_CYMENU
        /// </summary>
        public static int GetMenuHeight(Control control)
        {
            int height;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYMENU, control, out height))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.MenuHeight);
            }

            return height;
        }
        #endregion

        #region GetMinimizedWindowSize
        /// <summary>
        /// Returns the value of SM_XMINIMIZED and SM_CYMINIMIZED
        /// </summary>
        public static System.Drawing.Size GetMinimizedWindowSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXMINIMIZED, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.MinimizedWindowSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYMINIMIZED, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetMinimizedWindowSpacingSize
        /// <summary>
        /// Returns the value of SM_CXMINSPACING and SM_CYMINSPACING
        /// </summary>
        public static System.Drawing.Size GetMinimizedWindowSpacingSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXMINSPACING, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.MinimizedWindowSpacingSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYMINSPACING, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetMinimumWindowSize
        /// <summary>
        /// Returns the value of SM_CXMIN and SM_CYMIN
        /// </summary>
        public static System.Drawing.Size GetMinimumWindowSize(Control control)
        {
            int width;
            // Reads the minimum window metrics, the same values the fallback reads through MinimumWindowSize.
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXMIN, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.MinimumWindowSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYMIN, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetMinWindowTrackSize
        /// <summary>
        /// Returns the value of SM_CXMINTRACK and SM_CYMINTRACK
        /// </summary>
        public static System.Drawing.Size GetMinWindowTrackSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXMINTRACK, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.MinWindowTrackSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYMINTRACK, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetPrimaryMonitorMaximizedWindowSize
        /// <summary>
        /// Returns the value of SM_CXMAXIMIZED and SM_CYMAXIMIZED
        /// </summary>
        public static System.Drawing.Size GetPrimaryMonitorMaximizedWindowSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXMAXIMIZED, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.PrimaryMonitorMaximizedWindowSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYMAXIMIZED, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetPrimaryMonitorSize
        /// <summary>
        /// Returns the value of SM_CXSCREEN and SM_CYSCREEN
        /// </summary>
        public static System.Drawing.Size GetPrimaryMonitorSize(Control control)
        {
            int width;
            // On this path the screen size comes from the per-DPI metric call, so it follows the
            // DPI given for the control and not the system DPI.
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXSCREEN, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.PrimaryMonitorSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYSCREEN, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetSmallIconSize
        /// <summary>
        /// Returns the value of SM_CXSMICON and SM_CYSMICON
        /// </summary>
        public static System.Drawing.Size GetSmallIconSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXSMICON, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.SmallIconSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYSMICON, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetToolWindowCaptionButtonSize
        /// <summary>
        /// Returns the value of SM_CXSMSIZE and SM_CYSMSIZE
        /// </summary>
        public static System.Drawing.Size GetToolWindowCaptionButtonSize(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXSMSIZE, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.ToolWindowCaptionButtonSize);
            }

            int height = 0;
            NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYSMSIZE, control, out height);
            return new System.Drawing.Size(width, height);
        }
        #endregion

        #region GetToolWindowCaptionHeight
        /// <summary>
        /// Returns the value of SM_CYSMCAPTION
        /// </summary>
        public static int GetToolWindowCaptionHeight(Control control)
        {
            int height;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYSMCAPTION, control, out height))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.ToolWindowCaptionHeight);
            }

            return height;
        }
        #endregion

        #region GetVerticalFocusThickness
        /// <summary>
        /// Returns the value of SM_CYFOCUSBORDER
        /// </summary>
        public static int GetVerticalFocusThickness(Control control)
        {
            int height;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYFOCUSBORDER, control, out height))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.VerticalFocusThickness);
            }

            return height;
        }
        #endregion

        #region GetVerticalResizeBorderThickness
        /// <summary>
        /// Returns the value of SM_CYFRAME
        /// </summary>
        public static int GetVerticalResizeBorderThickness(Control control)
        {
            int height;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYFRAME, control, out height))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.VerticalResizeBorderThickness);
            }

            return height;
        }

        #endregion

        #region GetVerticalScrollBarArrowHeight
        /// <summary>
        /// Returns the value of SM_CYVSCROLL
        /// </summary>
        public static int GetVerticalScrollBarArrowHeight(Control control)
        {
            int height;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYVSCROLL, control, out height))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.VerticalScrollBarArrowHeight);
            }

            return height;
        }
        #endregion

        #region GetVerticalScrollBarThumbHeight
        /// <summary>
        /// Returns the value of SM_CYVTHUMB
        /// </summary>
        public static int GetVerticalScrollBarThumbHeight(Control control)
        {
            int height;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CYVTHUMB, control, out height))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.VerticalScrollBarThumbHeight);
            }

            return height;
        }
        #endregion

        #region GetVerticalScrollBarWidth
        /// <summary>
        /// Returns the value of SM_CXVSCROLL
        /// </summary>
        public static int GetVerticalScrollBarWidth(Control control)
        {
            int width;
            if (!NativeWindowMethods.TryGetSystemMetricsForDpiApi(NativeWindowMethods.SystemMetric.SM_CXVSCROLL, control, out width))
            {
                // Fall back to base implementation, deal with DPI awareness
                return GetMonitorDpiScaledValueForSystemDpiScaledValue(control, SystemInformation.VerticalScrollBarWidth);
            }

            return width;
        }

        #endregion

        #region GetScrollButtonSize
        /// <summary>
        /// Unlike the other getters, this one never asks the per-monitor API. It always scales the
        /// SystemInformation values, whatever the DPI awareness mode.
        /// </summary>
        public static Size GetScrollButtonSize(Control control)
        {
            // The width comes from the vertical scroll bar and the height from the horizontal one,
            // so the size is that of the arrow button where the two bars meet.
            return DpiUtilities.ConvertToScaledDpi(control, new Size(SystemInformation.VerticalScrollBarWidth, SystemInformation.HorizontalScrollBarHeight));
        }
        #endregion

        #region GetMonitorDpiScaledValueForSystemDpiScaledValue

        /// <summary>
        /// Turns a value that Windows Forms scaled for the system DPI into one scaled for the
        /// monitor that shows the control. Example: system at 1.5, monitor at 2.0, value 15 gives
        /// 10 unscaled, which then scales to the monitor.
        /// </summary>
        private static int GetMonitorDpiScaledValueForSystemDpiScaledValue(Control control, int systemDpiValue)
        {
            // PerMonitorDPIAware case
            InfragisticsDpiAwareness dpiAwareness = DpiUtilities.DpiAwarenessResolved;
            // Only the per-monitor mode needs the value rescaled. In the other modes the value
            // from SystemInformation already matches what the control is drawn at.
            if (dpiAwareness == InfragisticsDpiAwareness.PerMonitorDpiAware)
            {
                // The returned value has been adjusted for system DPI. First undo that DPI awareness,
                // then adjust for monitor DPI using the DpiUtilities method
                float systemScale = DpiUtilities.GetSystemScaleFactor();
                // Rounds up so a small metric never shrinks to zero. With a system scale of 1.5
                // and a value of 4, 4 / 1.5 = 2.67, which rounds to 3.
                int unScaledSystemDpiValue = (int)Math.Ceiling((double)((float)systemDpiValue / systemScale));
                return DpiUtilities.ConvertToScaledDpi(control, unScaledSystemDpiValue);
            }

            // Re: other cases (system DPI only or no DPI awareness), just return the value
            return systemDpiValue;
        }

        /// <summary>
        /// Scales width and height each on their own with the same rule as the int overload, so
        /// each one is rounded up separately.
        /// </summary>
        private static System.Drawing.Size GetMonitorDpiScaledValueForSystemDpiScaledValue(Control control, Size systemDpiValue)
        {
            // PerMonitorDPIAware case
            InfragisticsDpiAwareness dpiAwareness = DpiUtilities.DpiAwarenessResolved;
            // Outside the per-monitor mode, the Size is returned as it came in, with no rounding
            // at all.
            if (dpiAwareness == InfragisticsDpiAwareness.PerMonitorDpiAware)
            {
                // The DPI mode is checked here and again inside each int call. Both checks read
                // the same resolved setting, so they give the same answer.
                return new Size(
                    GetMonitorDpiScaledValueForSystemDpiScaledValue(control, systemDpiValue.Width),
                    GetMonitorDpiScaledValueForSystemDpiScaledValue(control, systemDpiValue.Height));

            }

            // Re: other cases (system DPI only or no DPI awareness), just return the value
            return systemDpiValue;
        }
        #endregion //GetMonitorDpiScaledValueForSystemDpiScaledValue

        #endregion //Static Methods
    }
}
