// Stand-in for the vendor control library (not its code): keeps a member off the Windows Forms widget surface.
using System;
namespace Infragistics.Portable.Runtime
{
    [AttributeUsage(AttributeTargets.All, AllowMultiple = false)]
    public sealed class WFSuppressWidgetMemberAttribute : Attribute
    {
    }
}
