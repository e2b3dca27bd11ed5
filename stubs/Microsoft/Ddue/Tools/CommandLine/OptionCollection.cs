// Stand-in for the command-line parser library Microsoft.Ddue.Tools.CommandLine (not its code): the known options; parses arguments against them.
using System;
using System.Collections.Generic;
using System.IO;

namespace Microsoft.Ddue.Tools.CommandLine
{
	public class OptionCollection
	{
		private readonly List<Option> options = new List<Option>();

		public void Add(Option option)
		{
			options.Add(option);
		}

		// Names match without regard to case; an unknown name gives null.
		public Option this[string name]
		{
			get { return options.Find(o => string.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase)); }
		}

		// "/name" or "-name" names an option, "/name:value" gives it a value; anything else is an unnamed argument.
		public ParseArgumentsResult ParseArguments(string[] args)
		{
			foreach (Option option in options)
				option.Reset();

			ParseArgumentsResult result = new ParseArgumentsResult(this);
			if (args == null)
				return result;

			foreach (string arg in args)
			{
				if (arg.Length < 2 || (arg[0] != '/' && arg[0] != '-'))
				{
					result.UnusedArguments.Add(arg);
					continue;
				}

				string name = arg.Substring(1);
				string value = null;
				int colon = name.IndexOf(':');
				if (colon >= 0)
				{
					value = name.Substring(colon + 1);
					name = name.Substring(0, colon);
				}

				Option option = this[name];
				string error = option == null
					? string.Format("Unknown option '{0}'.", arg)
					: option.Accept(value);
				if (error != null)
					result.Errors.Add(error);
			}

			return result;
		}

		public void WriteOptionSummary(TextWriter writer)
		{
			foreach (Option option in options)
				writer.WriteLine("  {0,-30} {1}", option.Usage, option.Description);
		}
	}
}
