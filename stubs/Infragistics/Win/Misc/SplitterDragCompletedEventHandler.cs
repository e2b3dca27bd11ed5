// Stand-in for the vendor control library (not its code): handles the event after a splitter was dragged.
namespace Infragistics.Win.Misc
{
    public delegate void SplitterDragCompletedEventHandler(object sender, SplitterDragCompletedEventArgs e);
}
