namespace UltraGroupBox_CS
{
    using System.ComponentModel;
    using Infragistics.Win.Misc;

    /// <summary>
    /// The header position and expansion indicator that the rotating header sample gives its
    /// expandable group box in each state, edited in the form's property grid. A value for the
    /// state the group box is in applies to it at once; the form applies the other state's values
    /// when the group box expands or collapses.
    /// </summary>
    public class RotationProps
    {
        private readonly UltraExpandableGroupBox groupBox;
        private GroupBoxHeaderPosition headerPositionWhenExpanded;
        private GroupBoxHeaderPosition headerPositionWhenCollapsed;
        private GroupBoxExpansionIndicator expansionIndicatorWhenExpanded;
        private GroupBoxExpansionIndicator expansionIndicatorWhenCollapsed;

        /// <summary>Both states start with the group box's current settings.</summary>
        public RotationProps(UltraExpandableGroupBox groupBox)
        {
            this.groupBox = groupBox;
            this.headerPositionWhenExpanded = this.headerPositionWhenCollapsed = groupBox.HeaderPosition;
            this.expansionIndicatorWhenExpanded = this.expansionIndicatorWhenCollapsed = groupBox.ExpansionIndicator;
        }

        [Description("Where the header is while the group box is expanded.")]
        public GroupBoxHeaderPosition HeaderPositionWhenExpanded
        {
            get { return this.headerPositionWhenExpanded; }
            set
            {
                this.headerPositionWhenExpanded = value;
                if (this.groupBox.Expanded)
                    this.groupBox.HeaderPosition = value;
            }
        }

        [Description("Where the header is while the group box is collapsed.")]
        public GroupBoxHeaderPosition HeaderPositionWhenCollapsed
        {
            get { return this.headerPositionWhenCollapsed; }
            set
            {
                this.headerPositionWhenCollapsed = value;
                if (!this.groupBox.Expanded)
                    this.groupBox.HeaderPosition = value;
            }
        }

        [Description("The expansion indicator while the group box is expanded.")]
        public GroupBoxExpansionIndicator ExpansionIndicatorWhenExpanded
        {
            get { return this.expansionIndicatorWhenExpanded; }
            set
            {
                this.expansionIndicatorWhenExpanded = value;
                if (this.groupBox.Expanded)
                    this.groupBox.ExpansionIndicator = value;
            }
        }

        [Description("The expansion indicator while the group box is collapsed.")]
        public GroupBoxExpansionIndicator ExpansionIndicatorWhenCollapsed
        {
            get { return this.expansionIndicatorWhenCollapsed; }
            set
            {
                this.expansionIndicatorWhenCollapsed = value;
                if (!this.groupBox.Expanded)
                    this.groupBox.ExpansionIndicator = value;
            }
        }
    }
}
