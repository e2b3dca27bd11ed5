// Stand-in for the vendor control library (not its code): how a category series animates in.
namespace Infragistics.Win.DataVisualization
{
    public enum CategoryTransitionInMode
    {
        Auto,
        FromZero,
        SweepFromLeft,
        SweepFromRight,
        SweepFromTop,
        SweepFromBottom,
        SweepFromCenter,
        AccordionFromLeft,
        AccordionFromRight,
        AccordionFromTop,
        AccordionFromBottom,
        Expand,
        SweepFromCategoryAxisMinimum,
        SweepFromCategoryAxisMaximum,
        SweepFromValueAxisMinimum,
        SweepFromValueAxisMaximum,
        AccordionFromCategoryAxisMinimum,
        AccordionFromCategoryAxisMaximum,
        AccordionFromValueAxisMinimum,
        AccordionFromValueAxisMaximum
    }
}
