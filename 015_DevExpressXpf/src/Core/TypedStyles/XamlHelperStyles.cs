/*
 * Typed style and trigger classes for four helper types: XamlHelper, FocusHelper2, DataObjectBase
 * and InputEventsHelper. Each pair follows one pattern. Value members pass the helper's dependency
 * property field and owner type to the base GetValue and SetValue, each style adds a
 * MarkupExtension _Source member per property, and each trigger repeats only the value members.
 * The DataObjectBase and InputEventsHelper styles also expose routed events, whose add and remove
 * accessors pass the handler to AddHandler and RemoveHandler with the helper's event field. No
 * trigger class exposes events, and no class here overrides GetTargetType.
 */
using System.ComponentModel;

using DevExpress.Xpf.Core;

using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Core.TypedStyles {
	/// <summary>
	/// Derives from TypedStyleBase directly and names XamlHelper as the owner on each call.
	/// </summary>
	public class XamlHelperStyle : TypedStyleBase {
		[DXTypedStyleDescriptionAttribute(typeof(XamlHelper), "Name")]
		public string Name {
			// String-typed, so null is an assignable value; the setter passes it to SetValue as
			// given.
			get { return GetValue<string>(XamlHelper.NameProperty, typeof(XamlHelper));  }
			set { SetValue(XamlHelper.NameProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(XamlHelper), "Name")]
		public System.Windows.Markup.MarkupExtension Name_Source {
			get { return GetSource_(XamlHelper.NameProperty);  }
			set { SetSource(XamlHelper.NameProperty, value);  }
		}
	}
	/// <summary>
	/// Trigger counterpart of XamlHelperStyle, holding only the Name value member.
	/// </summary>
	public class XamlHelperTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescriptionAttribute(typeof(XamlHelper), "Name")]
		public string Name {
			get { return GetValue<string>(XamlHelper.NameProperty, typeof(XamlHelper));  }
			set { SetValue(XamlHelper.NameProperty, value);  }
		}
	}
	/// <summary>
	/// Style for FocusHelper2: a single Boolean Focusable property with its _Source twin.
	/// </summary>
	public class FocusHelper2Style : TypedStyleBase {
		[DXTypedStyleDescriptionAttribute(typeof(FocusHelper2), "Focusable")]
		public bool Focusable {
			// Despite the shared name, this reads and writes FocusHelper2.FocusableProperty, not
			// UIElement.FocusableProperty.
			get { return GetValue<bool>(FocusHelper2.FocusableProperty, typeof(FocusHelper2));  }
			set { SetValue(FocusHelper2.FocusableProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(FocusHelper2), "Focusable")]
		public System.Windows.Markup.MarkupExtension Focusable_Source {
			get { return GetSource_(FocusHelper2.FocusableProperty);  }
			set { SetSource(FocusHelper2.FocusableProperty, value);  }
		}
	}
	/// <summary>
	/// Trigger side of FocusHelper2Style, with the value member only.
	/// </summary>
	public class FocusHelper2TriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescriptionAttribute(typeof(FocusHelper2), "Focusable")]
		public bool Focusable {
			get { return GetValue<bool>(FocusHelper2.FocusableProperty, typeof(FocusHelper2));  }
			set { SetValue(FocusHelper2.FocusableProperty, value);  }
		}
	}
	/// <summary>
	/// Style for DataObjectBase, covering three properties and the Reset routed event.
	/// </summary>
	public class DataObjectBaseStyle : TypedStyleBase {
		[DXTypedStyleDescriptionAttribute(typeof(DataObjectBase), "DataObject")]
		public DataObjectBase DataObject {
			// The value type of this property is DataObjectBase itself, so an instance of the
			// owner type is stored as the value.
			get { return this.GetValue<DataObjectBase>(DataObjectBase.DataObjectProperty, typeof(DataObjectBase));  }
			set { SetValue(DataObjectBase.DataObjectProperty, value); }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DataObjectBase), "DataObject")]
		public System.Windows.Markup.MarkupExtension DataObject_Source {
			get { return GetSource_(DataObjectBase.DataObjectProperty);  }
			set { SetSource(DataObjectBase.DataObjectProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DataObjectBase), "NeedsResetEvent")]
		public bool NeedsResetEvent {
			// NeedsResetEvent and RaiseResetEventWhenObjectIsLoaded are plain bool flags written
			// through SetValue; nothing in this class raises Reset.
			get { return this.GetValue<bool>(DataObjectBase.NeedsResetEventProperty, typeof(DataObjectBase));  }
			set { SetValue(DataObjectBase.NeedsResetEventProperty, value); }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DataObjectBase), "NeedsResetEvent")]
		public System.Windows.Markup.MarkupExtension NeedsResetEvent_Source {
			get { return GetSource_(DataObjectBase.NeedsResetEventProperty);  }
			set { SetSource(DataObjectBase.NeedsResetEventProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DataObjectBase), "RaiseResetEventWhenObjectIsLoaded")]
		public bool RaiseResetEventWhenObjectIsLoaded {
			get { return this.GetValue<bool>(DataObjectBase.RaiseResetEventWhenObjectIsLoadedProperty, typeof(DataObjectBase));  }
			set { SetValue(DataObjectBase.RaiseResetEventWhenObjectIsLoadedProperty, value); }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DataObjectBase), "RaiseResetEventWhenObjectIsLoaded")]
		public System.Windows.Markup.MarkupExtension RaiseResetEventWhenObjectIsLoaded_Source {
			get { return GetSource_(DataObjectBase.RaiseResetEventWhenObjectIsLoadedProperty);  }
			set { SetSource(DataObjectBase.RaiseResetEventWhenObjectIsLoadedProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DataObjectBase), "Reset")]
		public event System.Windows.RoutedEventHandler Reset { add { AddHandler(DataObjectBase.ResetEvent, value); } remove { RemoveHandler(DataObjectBase.ResetEvent, value); } }
	}
	/// <summary>
	/// Trigger side of DataObjectBaseStyle: the three value members and no Reset event.
	/// </summary>
	public class DataObjectBaseTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescriptionAttribute(typeof(DataObjectBase), "DataObject")]
		public DataObjectBase DataObject {
			get { return this.GetValue<DataObjectBase>(DataObjectBase.DataObjectProperty, typeof(DataObjectBase));  }
			set { SetValue(DataObjectBase.DataObjectProperty, value); }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DataObjectBase), "NeedsResetEvent")]
		public bool NeedsResetEvent {
			get { return this.GetValue<bool>(DataObjectBase.NeedsResetEventProperty, typeof(DataObjectBase));  }
			set { SetValue(DataObjectBase.NeedsResetEventProperty, value); }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DataObjectBase), "RaiseResetEventWhenObjectIsLoaded")]
		public bool RaiseResetEventWhenObjectIsLoaded {
			get { return this.GetValue<bool>(DataObjectBase.RaiseResetEventWhenObjectIsLoadedProperty, typeof(DataObjectBase));  }
			set { SetValue(DataObjectBase.RaiseResetEventWhenObjectIsLoadedProperty, value); }
		}
	}
	/// <summary>
	/// Style for InputEventsHelper: one bool property and three mouse events that use the
	/// Independent handler delegates rather than the WPF mouse handler types.
	/// </summary>
	public class InputEventsHelperStyle : TypedStyleBase {
		[DXTypedStyleDescriptionAttribute(typeof(InputEventsHelper), "RaiseButtonClickOnLeftMouseLeftButtonUp")]
		public bool RaiseButtonClickOnLeftMouseLeftButtonUp {
			get { return this.GetValue<bool>(InputEventsHelper.RaiseButtonClickOnLeftMouseLeftButtonUpProperty, typeof(InputEventsHelper));  }
			set { SetValue(InputEventsHelper.RaiseButtonClickOnLeftMouseLeftButtonUpProperty, value); }
		}
		[DXTypedStyleDescriptionAttribute(typeof(InputEventsHelper), "RaiseButtonClickOnLeftMouseLeftButtonUp")]
		public System.Windows.Markup.MarkupExtension RaiseButtonClickOnLeftMouseLeftButtonUp_Source {
			get { return GetSource_(InputEventsHelper.RaiseButtonClickOnLeftMouseLeftButtonUpProperty);  }
			set { SetSource(InputEventsHelper.RaiseButtonClickOnLeftMouseLeftButtonUpProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(InputEventsHelper), "MouseLeftButtonDown")]
		public event IndependentMouseButtonEventHandler MouseLeftButtonDown { add { AddHandler(InputEventsHelper.MouseLeftButtonDownEvent, value); } remove { RemoveHandler(InputEventsHelper.MouseLeftButtonDownEvent, value); } }
		[DXTypedStyleDescriptionAttribute(typeof(InputEventsHelper), "MouseLeftButtonUp")]
		public event IndependentMouseButtonEventHandler MouseLeftButtonUp { add { AddHandler(InputEventsHelper.MouseLeftButtonUpEvent, value); } remove { RemoveHandler(InputEventsHelper.MouseLeftButtonUpEvent, value); } }
		[DXTypedStyleDescriptionAttribute(typeof(InputEventsHelper), "MouseMove")]
		public event IndependentMouseEventHandler MouseMove { add { AddHandler(InputEventsHelper.MouseMoveEvent, value); } remove { RemoveHandler(InputEventsHelper.MouseMoveEvent, value); } }
	}
	/// <summary>
	/// Trigger side of InputEventsHelperStyle: only the bool value member and none of the three
	/// events.
	/// </summary>
	public class InputEventsHelperTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescriptionAttribute(typeof(InputEventsHelper), "RaiseButtonClickOnLeftMouseLeftButtonUp")]
		public bool RaiseButtonClickOnLeftMouseLeftButtonUp {
			get { return this.GetValue<bool>(InputEventsHelper.RaiseButtonClickOnLeftMouseLeftButtonUpProperty, typeof(InputEventsHelper));  }
			set { SetValue(InputEventsHelper.RaiseButtonClickOnLeftMouseLeftButtonUpProperty, value); }
		}
	}
}
