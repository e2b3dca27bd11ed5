// Stand-in for the command-line parser library Microsoft.Ddue.Tools.CommandLine (not its code): the outcome of parsing the arguments.
using System.Collections.Generic;
using System.IO;

namespace Microsoft.Ddue.Tools.CommandLine
{
	public class ParseArgumentsResult
	{
		public OptionCollection options;

		internal ParseArgumentsResult(OptionCollection options)
		{
			this.options = options;
			Errors = new List<string>();
			UnusedArguments = new List<string>();
		}

		public OptionCollection Options
		{
			get { return options; }
		}

		internal List<string> Errors { get; private set; }

		public bool Success
		{
			get { return Errors.Count == 0; }
		}

		public List<string> UnusedArguments { get; private set; }

		public void WriteParseErrors(TextWriter writer)
		{
			foreach (string error in Errors)
				writer.WriteLine(error);
		}
	}
}
