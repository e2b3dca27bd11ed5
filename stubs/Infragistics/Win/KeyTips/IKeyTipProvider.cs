// Stand-in for the vendor control library (not its code): an item that shows a key tip and acts when its keys are typed.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.KeyTips
{
	public interface IKeyTipProvider
	{
		bool Activate();
		bool Equals(IKeyTipProvider provider);
		IKeyTipContainer GetContainer();
		ContentAlignment Alignment { get; }
		string AutoGeneratePrefix { get; }
		string Caption { get; }
		bool DeactivateParentContainersOnActivate { get; }
		bool IsEnabled { get; }
		bool IsVisible { get; }
		string KeyTipValue { get; }
		Point Location { get; }
		char Mnemonic { get; }
		Control OwningControl { get; }
	}
}
