// Stand-in for the vendor control library (not its code): checks the spelling of text in controls (the stand-in has no dictionary: it finds no mistakes).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSpellChecker
{
	public class UltraSpellChecker : Component, ISupportInitialize
	{
		public UltraSpellChecker()
		{
		}

		public UltraSpellChecker(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public ContainerControl ContainingControl { get; set; }
		public SpellCheckingMode Mode { get; set; }

		/// <summary>Checks the control's text in the spell check dialog; with no mistakes found there is nothing to show.</summary>
		public void ShowSpellCheckDialog(Control control)
		{
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
