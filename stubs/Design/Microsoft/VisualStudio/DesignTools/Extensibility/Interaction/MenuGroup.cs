// Stand-in for the Visual Studio designer extensibility API (not its code): a group of entries of a designer context menu.
using System.Collections.ObjectModel;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Interaction
{
    public class MenuGroup : MenuBase
    {
        private readonly ObservableCollection<MenuBase> items = new ObservableCollection<MenuBase>();

        public MenuGroup(string groupName, string displayName)
        {
            this.Name = groupName;
            this.DisplayName = displayName;
        }

        public ObservableCollection<MenuBase> Items
        {
            get { return this.items; }
        }
    }
}
