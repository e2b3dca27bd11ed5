// Stand-in for the vendor's WPF control library (not its code): names, on an assembly, the base name of its string resources.
using System;
namespace Infragistics
{
    [AttributeUsage(AttributeTargets.Assembly, AllowMultiple = false)]
    public sealed class StringResourceLocationAttribute : Attribute
    {
        public StringResourceLocationAttribute(string location)
        {
            this.Location = location;
        }

        public string Location { get; private set; }
    }
}
