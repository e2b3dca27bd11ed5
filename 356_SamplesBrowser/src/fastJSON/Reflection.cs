// Written for the browser: the first commit calls this class but does not hold it; its behaviour follows the callers.
namespace fastJSON
{
	internal sealed class Reflection
	{
		public delegate object GenericGetter(object obj);
	}
}
