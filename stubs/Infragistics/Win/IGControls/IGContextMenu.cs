// Stand-in for the vendor control library (not its code): a context menu (a Windows Forms context menu of IGMenuItem items).
namespace Infragistics.Win.IGControls
{
	public class IGContextMenu : System.Windows.Forms.ContextMenu
	{
		public System.Windows.Forms.ImageList ImageList { get; set; }
		public MenuStyle Style { get; set; }
	}
}
