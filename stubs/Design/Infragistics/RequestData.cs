// Stand-in for the vendor's WPF control library (not its code): what the design assemblies' usage report names: the control assembly and the action.
using System.Reflection;
namespace Infragistics
{
    public class RequestData
    {
        public RequestData(Assembly assembly, string action)
        {
            this.Assembly = assembly;
            this.Action = action;
        }

        public Assembly Assembly { get; private set; }

        public string Action { get; private set; }
    }
}
