// Stand-in for the vendor's WPF control library (not its code): the weight of a label on a smart tag panel.
namespace Infragistics.Windows.Design.SmartTagFramework
{
    public enum LabelWeight
    {
        Bold,
    }
}
