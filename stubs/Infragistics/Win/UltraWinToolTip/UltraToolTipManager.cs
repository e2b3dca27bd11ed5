// Stand-in for the vendor control library (not its code): gives controls tooltips (hands the popup on to a WinForms ToolTip, with the Appearance's colours, balloon style and image icon).
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolTip
{
	public class UltraToolTipManager : Component
	{
		private readonly Dictionary<Control, UltraToolTipInfo> infos = new Dictionary<Control, UltraToolTipInfo>();
		private readonly System.Windows.Forms.ToolTip popup = new System.Windows.Forms.ToolTip();
		private Control shownFor;

		public UltraToolTipManager()
		{
		}

		public UltraToolTipManager(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public ToolTipDisplayStyle DisplayStyle { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();

		/// <summary>Whether hovering a control shows its tooltip by itself (ShowToolTip shows one either way).</summary>
		public bool Enabled { get; set; } = true;

		/// <summary>The milliseconds a tooltip stays up.</summary>
		public int AutoPopDelay { get; set; } = 5000;

		public Control ContainingControl { get; set; }

		public ToolTipImage ToolTipImage { get; set; }

		/// <summary>The milliseconds the pointer rests on a control before its tooltip shows.</summary>
		public int InitialDelay
		{
			get { return this.popup.InitialDelay; }
			set { this.popup.InitialDelay = value; }
		}

		/// <summary>The title of the tooltips whose own settings give none.</summary>
		public string ToolTipTitle { get; set; }

		public Appearance ToolTipTitleAppearance { get; set; } = new Appearance();

		public ToolTipTextStyle ToolTipTextStyle { get; set; }

		/// <summary>The control's tooltip settings; a control without any gets new ones.</summary>
		public UltraToolTipInfo GetUltraToolTip(Control control)
		{
			UltraToolTipInfo info;
			if (!this.infos.TryGetValue(control, out info))
				this.SetUltraToolTip(control, info = new UltraToolTipInfo());
			return info;
		}

		public void SetUltraToolTip(Control control, UltraToolTipInfo info)
		{
			if (!this.infos.ContainsKey(control))
				control.MouseHover += (sender, e) =>
				{
					// A control whose own settings are disabled shows its tooltip only through ShowToolTip.
					if (this.Enabled && this.infos[control].Enabled != DefaultableBoolean.False)
						this.ShowToolTip(control);
				};
			this.infos[control] = info;
		}

		/// <summary>Shows the control's tooltip just below and to the right of it.</summary>
		public void ShowToolTip(Control component)
		{
			this.Show(component, component.PointToScreen(new Point(component.Width, component.Height)));
		}

		/// <summary>Shows the control's tooltip at the mouse pointer, or like ShowToolTip(component).</summary>
		public void ShowToolTip(Control component, bool setPositionToMousePointer)
		{
			if (setPositionToMousePointer)
				this.Show(component, Control.MousePosition);
			else
				this.ShowToolTip(component);
		}

		/// <summary>Shows the control's tooltip at the screen point, which wins over the mouse pointer.</summary>
		public void ShowToolTip(Control component, bool setPositionToMousePointer, Point positionCoordinates)
		{
			this.Show(component, positionCoordinates);
		}

		/// <summary>Shows the control's tooltip at the screen point.</summary>
		public void ShowToolTip(Control component, Point positionCoordinates)
		{
			this.Show(component, positionCoordinates);
		}

		/// <summary>Whether a tooltip is up.</summary>
		public bool IsToolTipVisible()
		{
			return this.shownFor != null;
		}

		public void HideToolTip()
		{
			if (this.shownFor != null)
				this.popup.Hide(this.shownFor);
			this.shownFor = null;
		}

		private void Show(Control component, Point screenPoint)
		{
			UltraToolTipInfo info = this.GetUltraToolTip(component);
			this.HideToolTip();
			this.popup.ToolTipTitle = info.ToolTipTitle ?? this.ToolTipTitle ?? string.Empty;
			// The look: the Appearance's colours (the system's tooltip colours while unset), a balloon for the balloon styles, the image's icon.
			this.popup.BackColor = this.Appearance.BackColor.IsEmpty ? SystemColors.Info : this.Appearance.BackColor;
			this.popup.ForeColor = this.Appearance.ForeColor.IsEmpty ? SystemColors.InfoText : this.Appearance.ForeColor;
			this.popup.IsBalloon = this.DisplayStyle == ToolTipDisplayStyle.BalloonTip || this.DisplayStyle == ToolTipDisplayStyle.BalloonTipWithImage;
			this.popup.ToolTipIcon = this.ToolTipImage == ToolTipImage.Info ? ToolTipIcon.Info : this.ToolTipImage == ToolTipImage.Warning ? ToolTipIcon.Warning
				: this.ToolTipImage == ToolTipImage.Error ? ToolTipIcon.Error : ToolTipIcon.None;
			this.popup.Show(info.ToolTipText ?? string.Empty, component, component.PointToClient(screenPoint), this.AutoPopDelay);
			this.shownFor = component;
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
				this.popup.Dispose();
			base.Dispose(disposing);
		}
	}
}
