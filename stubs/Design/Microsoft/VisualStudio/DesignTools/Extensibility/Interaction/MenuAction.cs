// Stand-in for the Visual Studio designer extensibility API (not its code): a command entry of a designer context menu.
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Interaction
{
    public class MenuAction : MenuBase
    {
        public MenuAction(string displayName)
        {
            this.DisplayName = displayName;
            this.Visible = true;
            this.Enabled = true;
        }

        public bool Visible { get; set; }

        public bool Enabled { get; set; }
    }
}
