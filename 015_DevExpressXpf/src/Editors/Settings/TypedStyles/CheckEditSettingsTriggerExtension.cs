/*
 * Trigger counterpart of the CheckEditSettings style, adding the same five CheckEditSettings
 * properties to the base edit settings trigger. Each is a typed member only, with no _Source form.
 * Each gets through GetValue with the CheckEditSettings owner type and sets through SetValue on
 * the matching dependency property.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
	public class CheckEditSettingsTriggerExtension : BaseEditSettingsTriggerExtension {
		/// <summary>
		/// The order of the Category and DXTypedStyleDescription attributes varies between members;
		/// attribute order has no meaning in C#.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(CheckEditSettings), "ClickMode")]
		public ClickMode ClickMode { get { return GetValue<ClickMode>(CheckEditSettings.ClickModeProperty, typeof(CheckEditSettings)); } set { SetValue(CheckEditSettings.ClickModeProperty, value); } }
		/// <summary>
		/// Typed as object, so any content value, including null, can be set as the trigger value.
		/// </summary>
		[DXTypedStyleDescription(typeof(CheckEditSettings), "Content")]
		[System.ComponentModel.Category("Data")]
		public object Content { get { return GetValue<object>(CheckEditSettings.ContentProperty, typeof(CheckEditSettings)); } set { SetValue(CheckEditSettings.ContentProperty, value); } }
		[System.ComponentModel.Category("Appearance ")]
		[DXTypedStyleDescription(typeof(CheckEditSettings), "ContentTemplate")]
		public DataTemplate ContentTemplate { get { return GetValue<DataTemplate>(CheckEditSettings.ContentTemplateProperty, typeof(CheckEditSettings)); } set { SetValue(CheckEditSettings.ContentTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(CheckEditSettings), "ContentTemplateSelector")]
		[System.ComponentModel.Category("Appearance ")]
		public DataTemplateSelector ContentTemplateSelector { get { return GetValue<DataTemplateSelector>(CheckEditSettings.ContentTemplateSelectorProperty, typeof(CheckEditSettings)); } set { SetValue(CheckEditSettings.ContentTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(CheckEditSettings), "IsThreeState")]
		[System.ComponentModel.Category("Behavior")]
		public bool IsThreeState { get { return GetValue<bool>(CheckEditSettings.IsThreeStateProperty, typeof(CheckEditSettings)); } set { SetValue(CheckEditSettings.IsThreeStateProperty, value); } }
	}
}
