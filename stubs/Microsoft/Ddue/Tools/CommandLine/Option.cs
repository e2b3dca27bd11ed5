// Stand-in for the command-line parser library Microsoft.Ddue.Tools.CommandLine (not its code): the base of a named option and its parsed state.
namespace Microsoft.Ddue.Tools.CommandLine
{
	public abstract class Option
	{
		protected Option(string name, string description)
		{
			Name = name;
			Description = description;
		}

		public string Name { get; private set; }

		public string Description { get; private set; }

		public bool IsPresent { get; internal set; }

		public object Value { get; internal set; }

		// How the option is written in the summary, e.g. "/name" or "/name:<value>".
		internal abstract string Usage { get; }

		// Takes the text after the colon (null when there is none); returns an error message, or null when it is accepted.
		internal abstract string Accept(string value);

		internal void Reset()
		{
			IsPresent = false;
			Value = null;
		}
	}
}
