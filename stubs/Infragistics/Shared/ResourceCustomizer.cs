// Stand-in for the vendor control library (not its code): holds customized resource strings.
using System.Collections.Generic;

namespace Infragistics.Shared
{
	public class ResourceCustomizer
	{
		private readonly Dictionary<string, string> strings = new Dictionary<string, string>();

		public void SetCustomizedString(string name, string value)
		{
			this.strings[name] = value;
		}

		public string GetCustomizedString(string name)
		{
			string value;
			return this.strings.TryGetValue(name, out value) ? value : null;
		}
	}
}
