// Stand-in for the vendor control library (not its code): the handler of a sub-object's property change notice.
namespace Infragistics.Shared
{
	public delegate void SubObjectPropChangeEventHandler(PropChangeInfo propChange);
}
