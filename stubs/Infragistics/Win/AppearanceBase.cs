// Stand-in for the vendor control library (not its code): the base of the appearance objects.
using System;

namespace Infragistics.Win
{
	/// <summary>A property grid lists an appearance's settings under it (expandable).</summary>
	[Serializable]
	[System.ComponentModel.TypeConverter(typeof(System.ComponentModel.ExpandableObjectConverter))]
	public abstract class AppearanceBase
	{
		public abstract System.Drawing.Image ImageBackground { get; set; }
		public abstract ImageBackgroundOrigin ImageBackgroundOrigin { get; set; }
		public abstract ImageBackgroundStyle ImageBackgroundStyle { get; set; }
		private System.Drawing.Color backColor, backColor2, borderColor;

		/// <summary>A change of these colours raises Changed (a control drawing with the appearance draws again).</summary>
		public System.Drawing.Color BackColor
		{
			get { return this.backColor; }
			set { if (this.backColor != value) { this.backColor = value; this.OnChanged(); } }
		}

		public System.Drawing.Color BackColor2
		{
			get { return this.backColor2; }
			set { if (this.backColor2 != value) { this.backColor2 = value; this.OnChanged(); } }
		}

		public System.Drawing.Color BorderColor
		{
			get { return this.borderColor; }
			set { if (this.borderColor != value) { this.borderColor = value; this.OnChanged(); } }
		}

		[field: NonSerialized]
		internal event EventHandler Changed;

		internal void OnChanged()
		{
			if (this.Changed != null)
				this.Changed(this, EventArgs.Empty);
		}
		private System.Drawing.Color foreColor;

		/// <summary>A change raises ForeColorChanged (a control showing the appearance takes the colour).</summary>
		public System.Drawing.Color ForeColor
		{
			get { return this.foreColor; }
			set
			{
				if (this.foreColor == value)
					return;
				this.foreColor = value;
				if (this.ForeColorChanged != null)
					this.ForeColorChanged(this, EventArgs.Empty);
				this.OnChanged();
			}
		}

		[field: NonSerialized]
		internal event EventHandler ForeColorChanged;
		private GradientStyle backGradientStyle;

		public GradientStyle BackGradientStyle
		{
			get { return this.backGradientStyle; }
			set { if (this.backGradientStyle != value) { this.backGradientStyle = value; this.OnChanged(); } }
		}

		public HAlign TextHAlign { get; set; }

		/// <summary>True when any of the colors is set (the stand-in's test of a non-default appearance).</summary>
		public virtual bool ShouldSerialize()
		{
			return !this.BackColor.IsEmpty || !this.BackColor2.IsEmpty || !this.BorderColor.IsEmpty || !this.ForeColor.IsEmpty;
		}
	}
}
