// Stand-in for the vendor control library (not its code): resource string lookup; returns the name (formatted with the arguments) as its text.
namespace Infragistics.Shared
{
	public static class SR
	{
		public static string GetString(string name)
		{
			return name;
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
