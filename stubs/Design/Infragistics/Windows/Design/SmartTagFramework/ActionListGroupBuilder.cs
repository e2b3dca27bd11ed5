// Stand-in for the vendor's WPF control library (not its code): one group of a smart tag panel: keeps the captions of the entries added.
using System;
using System.Collections.Generic;
using System.Windows.Media;
namespace Infragistics.Windows.Design.SmartTagFramework
{
    public class ActionListGroupBuilder : ActionListBuilder
    {
        private readonly List<string> entries = new List<string>();

        internal ActionListGroupBuilder(List<ActionListGroupBuilder> groups, string caption, bool isExpanded)
            : base(groups)
        {
            this.Caption = caption;
            this.IsExpanded = isExpanded;
        }

        public string Caption { get; private set; }

        public bool IsExpanded { get; private set; }

        public IList<string> Entries
        {
            get { return this.entries; }
        }

        public ActionListGroupBuilder AddProperty(string propertyName)
        {
            this.entries.Add(propertyName);
            return this;
        }

        public ActionListGroupBuilder AddMethod(string caption, Action<ActionListExecuteInfo> method, string description)
        {
            this.entries.Add(caption);
            return this;
        }

        public ActionListGroupBuilder AddLabel(string text, LabelWeight weight, Brush foreground)
        {
            this.entries.Add(text);
            return this;
        }
    }
}
