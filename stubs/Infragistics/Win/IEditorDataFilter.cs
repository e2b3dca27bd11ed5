// Stand-in for the vendor control library (not its code): a filter that converts values between an editor and its owner.
using System;

namespace Infragistics.Win
{
	public interface IEditorDataFilter
	{
		object Convert(EditorDataFilterConvertArgs args);
	}
}
