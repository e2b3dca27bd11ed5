// Stand-in for the command-line parser library Microsoft.Ddue.Tools.CommandLine (not its code): an option given as "/name:value".
namespace Microsoft.Ddue.Tools.CommandLine
{
	public class StringOption : Option
	{
		private readonly string template;

		public StringOption(string name, string description, string template) : base(name, description)
		{
			this.template = template;
		}

		internal override string Usage
		{
			get { return string.Format("/{0}:<{1}>", Name, template); }
		}

		internal override string Accept(string value)
		{
			if (string.IsNullOrEmpty(value))
				return string.Format("The option /{0} needs a value: /{0}:<{1}>.", Name, template);
			IsPresent = true;
			Value = value;
			return null;
		}
	}
}
