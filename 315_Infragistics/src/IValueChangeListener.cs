namespace Infragistics { internal interface IValueChangeListener<TItem> { void OnValueChanged(TItem dataItem); } }
