/*
 * Static trace hooks for mouse and drag-and-drop handling, with signatures for control, selection
 * strategy and UI element events. Every method has the DEBUG_OUTPUT_DRAGDROP conditional
 * attribute, so callers compiled without that symbol drop the call and the evaluation of its
 * arguments. No state is shared and no call order is required; all method bodies but one are
 * empty.
 */
using Infragistics.Win;
using System.Diagnostics;
using Infragistics.Shared;
using System.Windows.Forms;

namespace Infragistics.Win
{
    /// <summary>
    /// The class is not static, but it holds only static members, so no instance is needed.
    /// </summary>
    internal class DebugOutputDragDrop
    {
        [Conditional("DEBUG_OUTPUT_DRAGDROP")]
        private static void OutputMouseEventArgs(MouseEventArgs e)
        {
        }

        [Conditional("DEBUG_OUTPUT_DRAGDROP")]
        private static void OutputMouseMessageInfo(MouseMessageInfo msgInfo)
        {
        }

        #region UltraControlBase event handlers

        [Conditional("DEBUG_OUTPUT_DRAGDROP")]
        internal static void OnMouseDown(UltraControlBase ultraControlBase, MouseEventArgs e)
        {
        }

        [Conditional("DEBUG_OUTPUT_DRAGDROP")]
        internal static void OnMouseMove(UltraControlBase ultraControlBase, MouseEventArgs e)
        {
        }

        [Conditional("DEBUG_OUTPUT_DRAGDROP")]
        internal static void OnMouseUp(UltraControlBase ultraControlBase, MouseEventArgs e)
        {
        }
        #endregion //UltraControlBase event handlers

        #region SelectionStrategy event handlers

        [Conditional("DEBUG_OUTPUT_DRAGDROP")]
        internal static void SelectionStrategy_OnMouseMessage(SelectionStrategyBase selectionStrategyBase, ISelectableItem item, MouseMessageInfo msgInfo)
        {
        }

        [Conditional("DEBUG_OUTPUT_DRAGDROP")]
        internal static void SelectionStrategy_DragMove(SelectionStrategyBase selectionStrategyBase, MouseMessageInfo msgInfo)
        {
        }

        /// <summary>
        /// This is the only member with a body, and it reads only the item argument.
        /// </summary>
        [Conditional("DEBUG_OUTPUT_DRAGDROP")]
        internal static void SelectionStrategy_OnMouseMove(SelectionStrategyBase selectionStrategyBase, ISelectableItem item, MouseMessageInfo msgInfo, bool inDragMode)
        {
            // The null check keeps a null item from throwing before ToString is called.
            if (item != null)
            {
                item.ToString();
            }
        }

        /// <summary>
        /// The button state is taken as object, so a value-type argument is boxed whenever the call
        /// is compiled in.
        /// </summary>
        [Conditional("DEBUG_OUTPUT_DRAGDROP")]
        internal static void SelectionStrategy_DragStart(object mouseButtons)
        {
        }

        [Conditional("DEBUG_OUTPUT_DRAGDROP")]
        internal static void SelectionStrategy_DragStart_After_SelectionManager_OnDragStart(bool okToDrag)
        {
        }
        #endregion //SelectionStrategy event handlers

        [Conditional("DEBUG_OUTPUT_DRAGDROP")]
        internal static void ControlUIElementBase_ProcessMouseMoveHelper(object sender, MouseEventArgs e)
        {
        }

    }
}
