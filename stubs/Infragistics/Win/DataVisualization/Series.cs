// Stand-in for the vendor control library (not its code): the base of the chart series.
namespace Infragistics.Win.DataVisualization
{
    public abstract class Series
    {
        public object DataSource { get; set; }

        /// <summary>Asked for the control to show as the tooltip of the item under the pointer.</summary>
        public event ChartTooltipContentHandler TooltipContentUpdating;

        /// <summary>The tooltip control for the item (what the handler gives, or null), as the map asks when the pointer rests on an item.</summary>
        public System.Windows.Forms.Control GetTooltipContent(object item)
        {
            ChartTooltipContentHandler handler = this.TooltipContentUpdating;
            return handler == null ? null : handler(this, new ChartTooltipContentEventArgs(new ChartDataContext { Item = item, Series = this }));
        }
        public Brush Brush { get; set; }
        public double Thickness { get; set; }
        public bool IsHighlightingEnabled { get; set; }
        public Brush Outline { get; set; }
        public bool ShowDefaultTooltip { get; set; }
        public double AreaFillOpacity { get; set; }
        public string Title { get; set; }
        public string Name { get; set; }
        public double Opacity { get; set; } = 1;
        public bool IsTransitionInEnabled { get; set; }

        /// <summary>Milliseconds a change of the values takes to animate.</summary>
        public int TransitionDuration { get; set; }

        /// <summary>Milliseconds the entry animation takes.</summary>
        public int TransitionInDuration { get; set; }

        /// <summary>Asks the series to draw its data again (the stand-in draws nothing).</summary>
        public void RenderSeries(bool animate)
        {
        }

        /// <summary>Whether the series plots open/high/low/close values.</summary>
        public virtual bool IsFinancial
        {
            get { return false; }
        }

        /// <summary>Whether the series plots one value per category.</summary>
        public virtual bool IsCategory
        {
            get { return false; }
        }

        /// <summary>The brush in use (the one set; the stand-in draws nothing and picks no palette brush).</summary>
        public Brush ActualBrush
        {
            get { return Brush; }
        }

        public Brush ActualOutline
        {
            get { return Outline; }
        }
    }
}
