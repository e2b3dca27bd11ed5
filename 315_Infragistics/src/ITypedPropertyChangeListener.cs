namespace Infragistics { internal interface ITypedPropertyChangeListener<TItem, TProperty> { void OnPropertyValueChanged(TItem dataItem, TProperty property, object extraInfo); } }
