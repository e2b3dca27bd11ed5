using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;

namespace UltraWinSchedule_Outlook_CS.Tests
{
    /// <summary>Reaches the forms' private fields and handlers, clicks their tools, and answers a dialog once it is shown.</summary>
    internal static class TestSupport
    {
        private const BindingFlags All = BindingFlags.Instance | BindingFlags.Static | BindingFlags.Public | BindingFlags.NonPublic;

        public static T Get<T>(object target, string field)
        {
            return (T)target.GetType().GetField(field, All).GetValue(target);
        }

        public static object Call(object target, string method, params object[] args)
        {
            try
            {
                return target.GetType().GetMethod(method, All).Invoke(target, args);
            }
            catch (TargetInvocationException e)
            {
                throw e.InnerException;
            }
        }

        public static object CallStatic(Type type, string method, params object[] args)
        {
            return type.GetMethod(method, All).Invoke(null, args);
        }

        /// <summary>Runs the action on the first open form of the type once it is visible (then stops watching).</summary>
        public static void WhenShown<T>(Action<T> action) where T : Form
        {
            EventHandler idle = null;
            idle = (s, e) =>
            {
                T form = Application.OpenForms.OfType<T>().FirstOrDefault(f => f.Visible);
                if (form == null)
                    return;
                Application.Idle -= idle;
                action(form);
            };
            Application.Idle += idle;
        }

        /// <summary>Clicks the toolbar tool of the key, as the form's ToolClick handler sees it.</summary>
        public static void ClickTool(frmMain form, string key)
        {
            UltraToolbarsManager manager = Get<UltraToolbarsManager>(form, "ultraToolbarsManager1");
            Call(form, "ultraToolbarsManager1_ToolClick", manager, new ToolClickEventArgs(manager.Tools[key]));
        }

        public static Control Find(Control parent, string name)
        {
            return parent.Controls.Find(name, true).First();
        }
    }
}
