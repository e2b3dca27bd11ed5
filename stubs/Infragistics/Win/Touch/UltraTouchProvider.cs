// Stand-in for the vendor control library (not its code): turns touch metrics on and off for the controls inside its containing control; the library's controls ask it (IsTouchEnabled, Scale) for their row, button, tab, glyph and scroll bar sizes, and the one-line editors that Mono sizes by their font get a larger font.
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Touch
{
	public class UltraTouchProvider : Component, ISupportInitialize
	{
		/// <summary>The providers made and not yet disposed (a control asks the nearest one around it).</summary>
		private static readonly List<System.WeakReference> Providers = new List<System.WeakReference>();

		/// <summary>The font an editor had before touch metrics made it larger.</summary>
		private static readonly System.Runtime.CompilerServices.ConditionalWeakTable<Control, Font> NormalFonts = new System.Runtime.CompilerServices.ConditionalWeakTable<Control, Font>();

		/// <summary>How much larger touch metrics make sizes (half as large again).</summary>
		private const float TouchFactor = 1.5f;

		private Control containingControl;
		private bool enabled = true;
		private bool initializing;

		public UltraTouchProvider()
		{
			lock (Providers)
				Providers.Add(new System.WeakReference(this));
		}

		public UltraTouchProvider(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		/// <summary>The control whose controls (all inside it) the provider's Enabled applies to.</summary>
		public Control ContainingControl
		{
			get { return this.containingControl; }
			set
			{
				this.containingControl = value;
				this.Apply();
			}
		}

		/// <summary>Whether the controls inside the containing control use touch metrics; a change sizes and draws them anew.</summary>
		public bool Enabled
		{
			get { return this.enabled; }
			set
			{
				if (this.enabled == value)
					return;
				this.enabled = value;
				this.Apply();
			}
		}

		public void BeginInit()
		{
			this.initializing = true;
		}

		public void EndInit()
		{
			this.initializing = false;
			this.Apply();
		}

		protected override void Dispose(bool disposing)
		{
			lock (Providers)
				Providers.RemoveAll(reference => reference.Target == null || reference.Target == this);
			base.Dispose(disposing);
		}

		/// <summary>Whether touch metrics apply to the control: the provider of the nearest control around it (or the control itself, or the form owning its form) that is a provider's containing control decides.</summary>
		internal static bool IsTouchEnabled(Control control)
		{
			UltraTouchProvider provider = ProviderOf(control);
			return provider != null && provider.enabled;
		}

		/// <summary>The size, half as large again where touch metrics apply to the control.</summary>
		internal static int Scale(Control control, int value)
		{
			return IsTouchEnabled(control) ? (int)(value * TouchFactor) : value;
		}

		private static UltraTouchProvider ProviderOf(Control control)
		{
			List<UltraTouchProvider> live = new List<UltraTouchProvider>();
			lock (Providers)
				foreach (System.WeakReference reference in Providers)
				{
					UltraTouchProvider provider = reference.Target as UltraTouchProvider;
					if (provider != null && provider.containingControl != null)
						live.Add(provider);
				}
			if (live.Count == 0)
				return null;
			// A form of its own that another form owns (a floating pane's window) is inside its owner.
			for (Control c = control; c != null; c = c.Parent ?? (c is Form ? ((Form)c).Owner : null))
				foreach (UltraTouchProvider provider in live)
					if (provider.containingControl == c)
						return provider;
			return null;
		}

		/// <summary>Sizes and draws the controls inside the containing control anew for the current metrics (lays them out again once they show).</summary>
		private void Apply()
		{
			if (this.initializing || this.containingControl == null)
				return;
			Apply(this.containingControl, this.containingControl.IsHandleCreated);
		}

		private static void Apply(Control control, bool layout)
		{
			foreach (Control child in control.Controls)
				Apply(child, layout);
			if (control is Form)
				foreach (Form owned in ((Form)control).OwnedForms)
					Apply(owned, layout);
			if (IsOneLineEditor(control))
				ApplyFont(control, IsTouchEnabled(control));
			if (layout)
				control.PerformLayout();
			control.Invalidate();
		}

		/// <summary>The library's editors built on a framework text, list, date or up-down box (Mono sizes their height by their font alone), and its combo.</summary>
		private static bool IsOneLineEditor(Control control)
		{
			if (control.GetType().Assembly != typeof(UltraTouchProvider).Assembly)
				return false;
			return (control is TextBoxBase && !((TextBoxBase)control).Multiline) || control is ComboBox || control is DateTimePicker || control is UpDownBase || control is Infragistics.Win.UltraWinGrid.UltraCombo;
		}

		/// <summary>An editor under touch metrics shows a font half as large again (so it is taller); back to its own font without them.</summary>
		private static void ApplyFont(Control control, bool touch)
		{
			Font normal;
			bool larger = NormalFonts.TryGetValue(control, out normal);
			if (touch == larger)
				return;
			if (touch)
			{
				normal = control.Font;
				NormalFonts.Add(control, normal);
				control.Font = new Font(normal.FontFamily, normal.Size * TouchFactor, normal.Style, normal.Unit);
			}
			else
			{
				NormalFonts.Remove(control);
				control.Font = normal;
			}
			// Mono sizes a list or up-down box by its font only when its bounds are set, and draws a date box's parts anew only when its format is set.
			if (control is UpDownBase)
				control.Height = ((UpDownBase)control).PreferredHeight;
			else if (control is ComboBox && ((ComboBox)control).DropDownStyle != ComboBoxStyle.Simple)
			{
				// An owner-drawn list box is as high as its items.
				if (((ComboBox)control).DrawMode == DrawMode.OwnerDrawFixed)
					((ComboBox)control).ItemHeight = control.Font.Height + 2;
				control.Height = 1;
			}
			DateTimePicker picker = control as DateTimePicker;
			if (picker != null)
			{
				DateTimePickerFormat format = picker.Format;
				picker.Format = format == DateTimePickerFormat.Custom ? DateTimePickerFormat.Long : DateTimePickerFormat.Custom;
				picker.Format = format;
			}
		}
	}
}
