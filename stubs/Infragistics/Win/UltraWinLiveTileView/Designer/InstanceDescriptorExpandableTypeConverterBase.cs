// Stand-in for the vendor control library (not its code): designer type converter that names the constructor used to recreate an object.
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinLiveTileView.Designer
{
	public abstract class InstanceDescriptorExpandableTypeConverterBase<T> : ExpandableObjectConverter
	{
		internal virtual List<Type> GetConstructorParamTypes()
		{
			return new List<Type>();
		}

		internal virtual List<object> GetConstructorParamValues(T item)
		{
			return new List<object>();
		}
	}
}
