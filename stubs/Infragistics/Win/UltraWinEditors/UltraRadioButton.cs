// Stand-in for the vendor control library (not its code): a radio button (checking it raises CheckedChanged; buttons in one container exclude each other, or, given a group manager, the buttons of that manager).
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraRadioButton : RadioButton, ISupportInitialize
	{
		private UltraRadioButtonGroupManager groupManager;

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		private Infragistics.Win.Appearance appearance = new Infragistics.Win.Appearance();

		/// <summary>The button's colour: its appearance's back colour laid over its own.</summary>
		public override System.Drawing.Color BackColor
		{
			get { return AppearancePainting.Tint(base.BackColor, this.appearance); }
			set { base.BackColor = value; }
		}

		/// <summary>The button's look: its back colour tints the button (its alpha letting the colour under it show).</summary>
		public new Infragistics.Win.Appearance Appearance
		{
			get { return this.appearance; }
			set { this.appearance = value; this.Invalidate(true); }
		}

		public bool UseAppStyling { get; set; } = true;

		/// <summary>The manager whose buttons this one excludes instead of its container's (none: the container's).</summary>
		public UltraRadioButtonGroupManager GroupManager
		{
			get { return this.groupManager; }
			set
			{
				if (this.groupManager != null)
					this.groupManager.Remove(this);
				this.groupManager = value;
				if (value != null)
					value.Add(this);
				// Buttons of a manager leave their container's grouping.
				this.AutoCheck = value == null;
			}
		}

		protected override void OnCheckedChanged(EventArgs e)
		{
			if (this.Checked && this.groupManager != null)
				this.groupManager.OnChecked(this);
			base.OnCheckedChanged(e);
		}

		/// <summary>A click on a managed button checks it, or unchecks it when checked and the manager allows all up.</summary>
		protected override void OnClick(EventArgs e)
		{
			if (this.groupManager == null)
			{
				base.OnClick(e);
				return;
			}
			bool check = !(this.Checked && this.groupManager.AllowAllUp);
			base.OnClick(e);
			this.Checked = check;
		}
	}
}
