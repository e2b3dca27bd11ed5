// Stand-in for the vendor control library (not its code): resource string lookup; returns the text held for the name (the task
// dialog's, which the user reads), else the name (formatted with the arguments) as its text.
namespace Infragistics.Shared
{
	public static class SR
	{
		private static readonly System.Collections.Generic.Dictionary<string, string> Texts = new System.Collections.Generic.Dictionary<string, string>
		{
			{ "TaskDialog_lblPredecessors", "Predecessors:" },
			{ "TaskDialog_RowNumberCaption", "Row Number" },
			{ "TaskDialog_TaskNameCaption", "Task Name" },
			{ "TaskDialog_TaskDependencyTypeCaption", "Dependency Type" },
			{ "TaskDialog_InvalidRowNumberError", "No task of the project has this row number." },
			{ "TaskDialog_InvalidTaskNameError", "No task of the project has this name." },
			{ "TaskDialog_InvalidTaskDependencyTypeError", "A summary task can't take this dependency type." },
			{ "TaskDialog_InvalidTaskNameOrRowNumber", "Each predecessor needs the row number or the name of a task of the project." },
		};

		public static string GetString(string name)
		{
			string text;
			return name != null && Texts.TryGetValue(name, out text) ? text : name;
		}

		public static string GetString(string name, params object[] args)
		{
			return args == null || args.Length == 0 ? name : name + ": " + string.Join(", ", args);
		}

		public static object GetObject(string name)
		{
			return null;
		}
	}
}
