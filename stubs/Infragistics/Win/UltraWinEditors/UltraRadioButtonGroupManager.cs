// Stand-in for the vendor control library (not its code): groups radio buttons wherever they sit (checking one unchecks the others of its manager).
using System.Collections.Generic;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraRadioButtonGroupManager : Component
	{
		private readonly List<UltraRadioButton> buttons = new List<UltraRadioButton>();

		public UltraRadioButtonGroupManager()
		{
		}

		public UltraRadioButtonGroupManager(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		/// <summary>Whether a click on the checked button unchecks it, leaving every button of the group up.</summary>
		public bool AllowAllUp { get; set; }

		internal void Add(UltraRadioButton button)
		{
			if (!this.buttons.Contains(button))
				this.buttons.Add(button);
		}

		internal void Remove(UltraRadioButton button)
		{
			this.buttons.Remove(button);
		}

		/// <summary>A button of the group was checked: the others are unchecked.</summary>
		internal void OnChecked(UltraRadioButton button)
		{
			foreach (UltraRadioButton other in this.buttons.ToArray())
				if (other != button)
					other.Checked = false;
		}
	}
}
