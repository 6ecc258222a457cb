/*
 * Wraps the same ButtonEditSettings dependency properties as typed CLR properties on a trigger
 * extension. Getters read through GetValue<T> with ButtonEditSettings as owner type, and setters
 * write through SetValue with the matching dependency property. Unlike the style class, it offers
 * only plain value members and no MarkupExtension _Source members. TextEditSettings members come
 * from the base TextEditSettingsTriggerExtension.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
	using System.Collections;
	using System.Collections.Generic;
	using System.Windows;
	using System.Windows.Controls;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	/// <summary>
	/// The getter and setter of each member must use the same dependency property, or the member
	/// would read one setting and write another.
	/// </summary>
	public class ButtonEditSettingsTriggerExtension : DevExpress.Xpf.Editors.Settings.TypedStyles.TextEditSettingsTriggerExtension {
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "AllowDefaultButton"), Category("Behavior")]
		public bool? AllowDefaultButton {
			get { return GetValue<bool?>(ButtonEditSettings.AllowDefaultButtonProperty, typeof(ButtonEditSettings)); }
			set { SetValue(ButtonEditSettings.AllowDefaultButtonProperty, value); }
		}
		/// <summary>
		/// Accepts any non-generic IEnumerable, and this class hands the reference to SetValue
		/// unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "ButtonsSource")]
		public IEnumerable ButtonsSource {
			get { return GetValue<IEnumerable>(ButtonEditSettings.ButtonsSourceProperty, typeof(ButtonEditSettings)); }
			set { SetValue(ButtonEditSettings.ButtonsSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "ButtonTemplate")]
		public DataTemplate ButtonTemplate {
			get { return GetValue<DataTemplate>(ButtonEditSettings.ButtonTemplateProperty, typeof(ButtonEditSettings)); }
			set { SetValue(ButtonEditSettings.ButtonTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "ButtonTemplateSelector")]
		public DataTemplateSelector ButtonTemplateSelector {
			get { return GetValue<DataTemplateSelector>(ButtonEditSettings.ButtonTemplateSelectorProperty, typeof(ButtonEditSettings)); }
			set { SetValue(ButtonEditSettings.ButtonTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "IsTextEditable"), Category("Behavior")]
		public bool? IsTextEditable {
			get { return GetValue<bool?>(ButtonEditSettings.IsTextEditableProperty, typeof(ButtonEditSettings)); }
			set { SetValue(ButtonEditSettings.IsTextEditableProperty, value); }
		}
		[Category("Appearance "), DXTypedStyleDescription(typeof(ButtonEditSettings), "NullValueButtonPlacement")]
		public DevExpress.Xpf.Editors.EditorPlacement? NullValueButtonPlacement {
			get { return GetValue<DevExpress.Xpf.Editors.EditorPlacement?>(ButtonEditSettings.NullValueButtonPlacementProperty, typeof(ButtonEditSettings)); }
			set { SetValue(ButtonEditSettings.NullValueButtonPlacementProperty, value); }
		}
		/// <summary>
		/// ShowText is a plain bool, while AllowDefaultButton and IsTextEditable are bool?, so only
		/// this one cannot carry null.
		/// </summary>
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "ShowText")]
		public bool ShowText {
			get { return GetValue<bool>(ButtonEditSettings.ShowTextProperty, typeof(ButtonEditSettings)); }
			set { SetValue(ButtonEditSettings.ShowTextProperty, value); }
		}
	}
}
