// Stand-in for the vendor control library (not its code): marks a type that is part of the Windows Forms widget surface.
using System;
namespace Infragistics.Portable.Runtime
{
    [AttributeUsage(AttributeTargets.All, AllowMultiple = false)]
    public sealed class WFWidgetAttribute : Attribute
    {
    }
}
