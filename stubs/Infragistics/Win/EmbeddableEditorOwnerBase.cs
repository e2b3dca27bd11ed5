// Stand-in for the vendor control library (not its code): the owner (grid, column) an embedded editor reads its settings from.
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinMaskedEdit;
using Infragistics.Win.UltraWinScrollBar;

namespace Infragistics.Win
{
	public abstract class EmbeddableEditorOwnerBase
	{
		public virtual EmbeddableUIElementBase GetEditorElement(object ownerContext)
		{
			return null;
		}

		public virtual EmbeddableEditorBase GetEditor(object ownerContext)
		{
			return null;
		}

		public virtual bool DesignMode
		{
			get { return false; }
		}

		public virtual object GetValue(object ownerContext)
		{
			return null;
		}

		public virtual Type GetDataType(object ownerContext)
		{
			return typeof(object);
		}

		public virtual void GetFormatInfo(object ownerContext, out string format, out IFormatProvider provider)
		{
			format = null;
			provider = null;
		}

		public virtual ImageList GetImageList(object ownerContext)
		{
			return null;
		}

		public virtual Color GetImageTransparentColor(object ownerContext)
		{
			return Color.Transparent;
		}

		public virtual bool GetNullText(object ownerContext, out string nullText)
		{
			nullText = string.Empty;
			return false;
		}

		public virtual IValueList GetValueList(object ownerContext)
		{
			return null;
		}

		public virtual bool IsEnabled(object ownerContext)
		{
			return true;
		}

		public virtual bool IsReadOnly(object ownerContext)
		{
			return false;
		}

		public virtual bool IsMultiLine(object ownerContext)
		{
			return false;
		}

		public virtual bool WrapText(object ownerContext)
		{
			return false;
		}

		public virtual bool ResolveAppearance(object ownerContext, ref AppearanceData appearance, ref AppearancePropFlags requestedProps, EmbeddableEditorArea area, bool hotTracking, string customArea)
		{
			return false;
		}

		/// <summary>Without a custom area: the owner's answer for the area, then the library's default text and border colours for what is still asked for.</summary>
		public bool ResolveAppearance(object ownerContext, ref AppearanceData appearance, ref AppearancePropFlags requestedProps, EmbeddableEditorArea area, bool hotTracking)
		{
			bool resolved = this.ResolveAppearance(ownerContext, ref appearance, ref requestedProps, area, hotTracking, null);
			if ((requestedProps & AppearancePropFlags.ForeColor) != 0 && appearance.ForeColor.IsEmpty)
			{
				appearance.ForeColor = SystemColors.WindowText;
				requestedProps &= ~AppearancePropFlags.ForeColor;
			}
			if ((requestedProps & AppearancePropFlags.BorderColor) != 0 && appearance.BorderColor.IsEmpty)
			{
				appearance.BorderColor = SystemColors.ControlDark;
				requestedProps &= ~AppearancePropFlags.BorderColor;
			}
			return resolved;
		}

		/// <summary>No extra information: false.</summary>
		public virtual bool GetExtendedInfo(object ownerContext, ref object info)
		{
			return false;
		}

		public virtual bool GetPromptChar(object ownerContext, out char promptChar)
		{
			promptChar = '_';
			return false;
		}

		public virtual bool GetPadChar(object ownerContext, out char padChar)
		{
			padChar = ' ';
			return false;
		}

		public virtual Control GetControl(object ownerContext)
		{
			return null;
		}

		public virtual bool EnterEditModeOnClick(object ownerContext)
		{
			return false;
		}

		public virtual void OnEditorMouseDown(EmbeddableUIElementBase embeddableElem, EmbeddableMouseDownEventArgs e)
		{
		}

		public virtual bool GetBorderStyle(object ownerContext, out UIElementBorderStyle borderStyle)
		{
			borderStyle = UIElementBorderStyle.Default;
			return false;
		}

		/// <summary>No mask: returns false, so owners take their own fallback.</summary>
		public virtual bool GetMaskInfo(object ownerContext, out string mask, out MaskMode dataMode, out MaskMode displayMode, out MaskMode clipMode)
		{
			mask = null;
			dataMode = MaskMode.Raw;
			displayMode = MaskMode.Raw;
			clipMode = MaskMode.Raw;
			return false;
		}

		public virtual bool GetMaxLines(object ownerContext, out int maxLines)
		{
			maxLines = 1;
			return false;
		}

		public virtual bool UseDefaultEditorCursor(object ownerContext)
		{
			return true;
		}

		public virtual bool ShouldDrawFocus(object ownerContext)
		{
			return true;
		}

		protected virtual bool OnEditorBeforeEnterEditMode(EmbeddableEditorBase editor, EmbeddableUIElementBase element)
		{
			return true;
		}

		public virtual bool IsKeyMapped(Keys keyData, EmbeddableUIElementBase element)
		{
			return false;
		}

		public virtual bool GetPadding(object ownerContext, out Size padding)
		{
			padding = Size.Empty;
			return false;
		}

		public virtual ScrollBarLook GetScrollBarLook(object ownerContext)
		{
			return null;
		}

		public virtual EmbeddableElementDisplayStyle GetDisplayStyle(object ownerContext)
		{
			return EmbeddableElementDisplayStyle.Default;
		}
	}
}
