// Stand-in for the vendor's WPF control library (not its code): builds a smart tag panel: its title and groups.
using System.Collections.Generic;
namespace Infragistics.Windows.Design.SmartTagFramework
{
    public class ActionListBuilder
    {
        private readonly List<ActionListGroupBuilder> groups;

        public ActionListBuilder()
        {
            this.groups = new List<ActionListGroupBuilder>();
        }

        internal ActionListBuilder(List<ActionListGroupBuilder> groups)
        {
            this.groups = groups;
        }

        public string Title { get; set; }

        public IList<ActionListGroupBuilder> Groups
        {
            get { return this.groups; }
        }

        public ActionListGroupBuilder StartGroup(string caption, bool isExpanded = false)
        {
            ActionListGroupBuilder group = new ActionListGroupBuilder(this.groups, caption, isExpanded);
            this.groups.Add(group);
            return group;
        }
    }
}
