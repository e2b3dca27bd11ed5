// Stand-in for the command-line parser library Microsoft.Ddue.Tools.CommandLine (not its code): an option given as "/name" without a value.
namespace Microsoft.Ddue.Tools.CommandLine
{
	public class SwitchOption : Option
	{
		public SwitchOption(string name, string description) : base(name, description)
		{
		}

		internal override string Usage
		{
			get { return "/" + Name; }
		}

		internal override string Accept(string value)
		{
			if (value != null)
				return string.Format("The switch /{0} takes no value.", Name);
			IsPresent = true;
			return null;
		}
	}
}
