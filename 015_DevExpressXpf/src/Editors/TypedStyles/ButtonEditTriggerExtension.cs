/*
 * Maps ButtonEdit dependency properties onto plain typed CLR properties, so a trigger extension
 * can name ButtonEdit settings in addition to the TextEdit ones it inherits. Each getter reads
 * through the base GetValue<T>, keyed by the ButtonEdit dependency-property field and the
 * ButtonEdit type. Each setter hands the same field and the value to SetValue. The class declares
 * no fields, so any value set here is held by whatever storage the base class uses.
 */
using System.Collections;
using System.Collections.Generic;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;
namespace DevExpress.Xpf.Editors.TypedStyles {
	/// <summary>
	/// A new ButtonEdit property needs a getter and a setter that both use that property's field,
	/// because reads and writes are matched only by that key.
	/// </summary>
	public class ButtonEditTriggerExtension : TextEditTriggerExtension {
		[DXTypedStyleDescription(typeof(ButtonEdit), "AllowDefaultButton"), Category("Behavior")]
		public bool? AllowDefaultButton {
			// The type argument must match the property's declared type. Here it is bool?, so the
			// nullable type is passed through to the base read unchanged.
			get { return GetValue<bool?>(ButtonEdit.AllowDefaultButtonProperty, typeof(ButtonEdit)); }
			// The setter passes no owner type, only the dependency property and the value, so the
			// key used for writing is the ButtonEdit field alone.
			set { SetValue(ButtonEdit.AllowDefaultButtonProperty, value); }
		}
		[Category("Common Properties"), DXTypedStyleDescription(typeof(ButtonEdit), "Buttons")]
		public ButtonInfoCollection Buttons {
			get { return GetValue<ButtonInfoCollection>(ButtonEdit.ButtonsProperty, typeof(ButtonEdit)); }
			set { SetValue(ButtonEdit.ButtonsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEdit), "ButtonsSource")]
		public IEnumerable ButtonsSource {
			get { return GetValue<IEnumerable>(ButtonEdit.ButtonsSourceProperty, typeof(ButtonEdit)); }
			set { SetValue(ButtonEdit.ButtonsSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEdit), "ButtonTemplate")]
		public DataTemplate ButtonTemplate {
			get { return GetValue<DataTemplate>(ButtonEdit.ButtonTemplateProperty, typeof(ButtonEdit)); }
			set { SetValue(ButtonEdit.ButtonTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEdit), "ButtonTemplateSelector")]
		public DataTemplateSelector ButtonTemplateSelector {
			get { return GetValue<DataTemplateSelector>(ButtonEdit.ButtonTemplateSelectorProperty, typeof(ButtonEdit)); }
			set { SetValue(ButtonEdit.ButtonTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEdit), "IsTextEditable"), Category("Behavior")]
		public bool? IsTextEditable {
			get { return GetValue<bool?>(ButtonEdit.IsTextEditableProperty, typeof(ButtonEdit)); }
			set { SetValue(ButtonEdit.IsTextEditableProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEdit), "NullValueButtonPlacement"), Category("Behavior")]
		public EditorPlacement? NullValueButtonPlacement {
			get { return GetValue<EditorPlacement?>(ButtonEdit.NullValueButtonPlacementProperty, typeof(ButtonEdit)); }
			set { SetValue(ButtonEdit.NullValueButtonPlacementProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(ButtonEdit), "ShowEditorButtons")]
		public bool ShowEditorButtons {
			// ShowEditorButtons and ShowText use plain bool rather than bool?, so their getters
			// cannot return null, unlike AllowDefaultButton and IsTextEditable.
			get { return GetValue<bool>(ButtonEdit.ShowEditorButtonsProperty, typeof(ButtonEdit)); }
			set { SetValue(ButtonEdit.ShowEditorButtonsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEdit), "ShowText"), Category("Behavior")]
		public bool ShowText {
			get { return GetValue<bool>(ButtonEdit.ShowTextProperty, typeof(ButtonEdit)); }
			set { SetValue(ButtonEdit.ShowTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEdit), "ActualShowLeftButtons")]
		public bool ActualShowLeftButtons {
			// The Actual* properties are wrapped in the same way as the others, with a public
			// getter and a setter that both go through the shared base accessors.
			get { return GetValue<bool>(ButtonEdit.ActualShowLeftButtonsProperty, typeof(ButtonEdit)); }
			set { SetValue(ButtonEdit.ActualShowLeftButtonsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEdit), "ActualShowRightButtons")]
		public bool ActualShowRightButtons {
			get { return GetValue<bool>(ButtonEdit.ActualShowRightButtonsProperty, typeof(ButtonEdit)); }
			set { SetValue(ButtonEdit.ActualShowRightButtonsProperty, value); }
		}
		/// <summary>
		/// Browsable(false) hides LeftButtons and RightButtons from the designer property grid, but
		/// code can still read and set them.
		/// </summary>
		[DXTypedStyleDescription(typeof(ButtonEdit), "LeftButtons"), Browsable(false)]
		public IEnumerable<ButtonInfoBase> LeftButtons {
			get { return GetValue<IEnumerable<ButtonInfoBase>>(ButtonEdit.LeftButtonsProperty, typeof(ButtonEdit)); }
			set { SetValue(ButtonEdit.LeftButtonsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEdit), "RightButtons"), Browsable(false)]
		public IEnumerable<ButtonInfoBase> RightButtons {
			get { return GetValue<IEnumerable<ButtonInfoBase>>(ButtonEdit.RightButtonsProperty, typeof(ButtonEdit)); }
			set { SetValue(ButtonEdit.RightButtonsProperty, value); }
		}
		/// <summary>
		/// EditorBrowsable(Never) also hides SortedButtons from code completion, while it stays a
		/// public, settable property.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DXTypedStyleDescription(typeof(ButtonEdit), "SortedButtons")]
		public IEnumerable<ButtonInfoBase> SortedButtons {
			get { return GetValue<IEnumerable<ButtonInfoBase>>(ButtonEdit.SortedButtonsProperty, typeof(ButtonEdit)); }
			set { SetValue(ButtonEdit.SortedButtonsProperty, value); }
		}
	}
}
