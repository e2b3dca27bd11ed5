// Written for the browser: the first commit calls this class but does not hold it; its behaviour follows the callers.
using System;

namespace SamplesBrowser.TreeDragDropHelpers
{
	/// <summary>
	/// Where dragged nodes go relative to the node under the pointer.
	/// </summary>
	[Flags]
	public enum DropLinePositionEnum
	{
		None = 0,
		OnNode = 1,
		AboveNode = 2,
		BelowNode = 4,
		All = OnNode | AboveNode | BelowNode,
	}
}
