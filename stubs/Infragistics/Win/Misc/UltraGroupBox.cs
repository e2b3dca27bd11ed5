// Stand-in for the vendor control library (not its code): a group box.
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
	public class UltraGroupBox : GroupBox, ISupportInitialize
	{
		public GroupBoxHeaderPosition HeaderPosition { get; set; }
		public new GroupBoxBorderStyle BorderStyle { get; set; }
		public Appearance HeaderAppearance { get; set; }
		public Appearance ContentAreaAppearance { get; set; } = new Appearance();
		private Appearance appearance = new Appearance();

		/// <summary>The box's colour: its appearance's back colour laid over its own (and what its children inherit).</summary>
		public override System.Drawing.Color BackColor
		{
			get { return AppearancePainting.Tint(base.BackColor, this.appearance); }
			set { base.BackColor = value; }
		}

		/// <summary>The box's look: its back colour tints the box (its alpha letting the colour under it show).</summary>
		public Appearance Appearance
		{
			get { return this.appearance; }
			set { this.appearance = value; this.Invalidate(true); }
		}
		public GroupBoxViewStyle ViewStyle { get; set; }
		public GroupBoxCaptionAlignment CaptionAlignment { get; set; }
		public GroupBoxContentPadding ContentPadding { get; } = new GroupBoxContentPadding();

		public void BeginInit() { }
		public void EndInit() { }
		public bool UseMnemonic { get; set; } = true;
		public bool UseAppStyling { get; set; } = true;
		/// <summary>The name of the style set of the loaded style library the group box takes its look from.</summary>
		public string StyleSetName { get; set; }
		public bool WrapText { get; set; } = true;
		public UIElementBorderStyle HeaderBorderStyle { get; set; }

		/// <summary>Lays out the docked children once the box exists (Mono's group box does not do it on its own after a suspended layout).</summary>
		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			this.PerformLayout();
		}
	}
}
