/*
 * Wraps ButtonEditSettings dependency properties as strongly typed CLR properties on a style
 * object, so each setting is set by name and type. Each setting appears as a pair of members. The
 * value member reads through the inherited GetValue<T>, keyed by the ButtonEditSettings dependency
 * property with ButtonEditSettings as owner type, and writes through SetValue. The _Source member,
 * typed MarkupExtension, goes through GetSource_ and SetSource on that same dependency property.
 * Both members of a pair share one key, and GetTargetType ties the style to ButtonEditSettings.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.Windows;
	using System.Windows.Controls;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	/// <summary>
	/// TextEditSettings members come from TextEditSettingsStyle, so the members here add only those
	/// whose dependency properties are declared on ButtonEditSettings.
	/// </summary>
	public class ButtonEditSettingsStyle : TextEditSettingsStyle {
		/// <summary>
		/// Reports ButtonEditSettings as the target type, which must agree with the owner type
		/// passed to every GetValue call below.
		/// </summary>
		protected override Type GetTargetType() { return typeof(ButtonEditSettings); }
		/// <summary>
		/// Nullable, so null can be passed on through SetValue. The Category attribute groups it
		/// under Behavior in a property grid, and the description attribute carries the owner type
		/// and a member name equal to the property name.
		/// </summary>
		[Category("Behavior"), DXTypedStyleDescription(typeof(ButtonEditSettings), "AllowDefaultButton")]
		public bool? AllowDefaultButton {
			get { return GetValue<bool?>(ButtonEditSettings.AllowDefaultButtonProperty, typeof(ButtonEditSettings)); }
			set { SetValue(ButtonEditSettings.AllowDefaultButtonProperty, value); }
		}
		/// <summary>
		/// Holds a markup extension for the same AllowDefaultButton key instead of a plain value,
		/// through GetSource_ and SetSource.
		/// </summary>
		[Category("Behavior"), DXTypedStyleDescription(typeof(ButtonEditSettings), "AllowDefaultButton")]
		public MarkupExtension AllowDefaultButton_Source {
			get { return GetSource_(ButtonEditSettings.AllowDefaultButtonProperty); }
			set { SetSource(ButtonEditSettings.AllowDefaultButtonProperty, value); }
		}
		/// <summary>
		/// Typed as the non-generic IEnumerable, so any sequence can be assigned, and it carries no
		/// Category attribute.
		/// </summary>
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "ButtonsSource")]
		public IEnumerable ButtonsSource {
			get { return GetValue<IEnumerable>(ButtonEditSettings.ButtonsSourceProperty, typeof(ButtonEditSettings)); }
			set { SetValue(ButtonEditSettings.ButtonsSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "ButtonsSource")]
		public MarkupExtension ButtonsSource_Source {
			get { return GetSource_(ButtonEditSettings.ButtonsSourceProperty); }
			set { SetSource(ButtonEditSettings.ButtonsSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "ButtonTemplate")]
		public DataTemplate ButtonTemplate {
			get { return GetValue<DataTemplate>(ButtonEditSettings.ButtonTemplateProperty, typeof(ButtonEditSettings)); }
			set { SetValue(ButtonEditSettings.ButtonTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "ButtonTemplate")]
		public MarkupExtension ButtonTemplate_Source {
			get { return GetSource_(ButtonEditSettings.ButtonTemplateProperty); }
			set { SetSource(ButtonEditSettings.ButtonTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "ButtonTemplateSelector")]
		public DataTemplateSelector ButtonTemplateSelector {
			get { return GetValue<DataTemplateSelector>(ButtonEditSettings.ButtonTemplateSelectorProperty, typeof(ButtonEditSettings)); }
			set { SetValue(ButtonEditSettings.ButtonTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "ButtonTemplateSelector")]
		public MarkupExtension ButtonTemplateSelector_Source {
			get { return GetSource_(ButtonEditSettings.ButtonTemplateSelectorProperty); }
			set { SetSource(ButtonEditSettings.ButtonTemplateSelectorProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(ButtonEditSettings), "IsTextEditable")]
		public bool? IsTextEditable {
			get { return GetValue<bool?>(ButtonEditSettings.IsTextEditableProperty, typeof(ButtonEditSettings)); }
			set { SetValue(ButtonEditSettings.IsTextEditableProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "IsTextEditable"), Category("Behavior")]
		public MarkupExtension IsTextEditable_Source {
			get { return GetSource_(ButtonEditSettings.IsTextEditableProperty); }
			set { SetSource(ButtonEditSettings.IsTextEditableProperty, value); }
		}
		/// <summary>
		/// The key comes from ButtonEditSettings while the type is the EditorPlacement enum from
		/// DevExpress.Xpf.Editors, nullable like AllowDefaultButton.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ButtonEditSettings), "NullValueButtonPlacement")]
		public DevExpress.Xpf.Editors.EditorPlacement? NullValueButtonPlacement {
			get { return GetValue<DevExpress.Xpf.Editors.EditorPlacement?>(ButtonEditSettings.NullValueButtonPlacementProperty, typeof(ButtonEditSettings)); }
			set { SetValue(ButtonEditSettings.NullValueButtonPlacementProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "NullValueButtonPlacement"), Category("Appearance ")]
		public MarkupExtension NullValueButtonPlacement_Source {
			get { return GetSource_(ButtonEditSettings.NullValueButtonPlacementProperty); }
			set { SetSource(ButtonEditSettings.NullValueButtonPlacementProperty, value); }
		}
		/// <summary>
		/// Unlike the bool? settings above, ShowText is a plain bool, so this setter cannot pass
		/// null.
		/// </summary>
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "ShowText")]
		public bool ShowText {
			get { return GetValue<bool>(ButtonEditSettings.ShowTextProperty, typeof(ButtonEditSettings)); }
			set { SetValue(ButtonEditSettings.ShowTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ButtonEditSettings), "ShowText")]
		public MarkupExtension ShowText_Source {
			get { return GetSource_(ButtonEditSettings.ShowTextProperty); }
			set { SetSource(ButtonEditSettings.ShowTextProperty, value); }
		}
	}
}
