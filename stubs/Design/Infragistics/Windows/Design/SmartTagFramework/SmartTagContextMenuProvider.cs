// Stand-in for the vendor's WPF control library (not its code): the smart tag context menu feature: keeps the groups and commands created.
using System;
using System.Collections.ObjectModel;
using Microsoft.VisualStudio.DesignTools.Extensibility.Interaction;
namespace Infragistics.Windows.Design.SmartTagFramework
{
    public class SmartTagContextMenuProvider
    {
        private readonly ObservableCollection<MenuBase> items = new ObservableCollection<MenuBase>();

        public ObservableCollection<MenuBase> Items
        {
            get { return this.items; }
        }

        protected MenuGroup CreateGroup(string groupName, Collection<MenuBase> parent, string displayName, object image)
        {
            MenuGroup group = new MenuGroup(groupName, displayName);
            parent.Add(group);
            return group;
        }

        protected MenuAction CreateAction(string displayName, Collection<MenuBase> parent, Action<MenuActionEventArgs> execute, Action<MenuAction, MenuActionEventArgs> updateStatus)
        {
            MenuAction action = new MenuAction(displayName);
            parent.Add(action);
            return action;
        }
    }
}
