/*
 * Typed style for CheckEditSettings that extends the base edit settings style with five
 * properties: ClickMode, Content, ContentTemplate, ContentTemplateSelector and IsThreeState.
 * GetTargetType names CheckEditSettings as the target. Each property comes as a pair: a strongly
 * typed member that reads through GetValue with the CheckEditSettings owner type and writes
 * through SetValue, and a _Source member that takes a MarkupExtension through GetSource_ and
 * SetSource for the same dependency property. Both members of a pair carry the same
 * DXTypedStyleDescription and Category attributes, so property grids that honor CategoryAttribute
 * list them under one heading.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
	public class CheckEditSettingsStyle : BaseEditSettingsStyle {
		protected override Type GetTargetType() {
			return typeof(CheckEditSettings);
		}
		/// <summary>
		/// ClickMode is the WPF enum that picks whether a click fires on press, on release or on
		/// hover.
		/// </summary>
		[DXTypedStyleDescription(typeof(CheckEditSettings), "ClickMode")]
		[System.ComponentModel.Category("Behavior")]
		public ClickMode ClickMode { get { return GetValue<ClickMode>(CheckEditSettings.ClickModeProperty, typeof(CheckEditSettings)); } set { SetValue(CheckEditSettings.ClickModeProperty, value); } }
		[DXTypedStyleDescription(typeof(CheckEditSettings), "ClickMode")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension ClickMode_Source { get { return GetSource_(CheckEditSettings.ClickModeProperty); } set { SetSource(CheckEditSettings.ClickModeProperty, value); } }
		/// <summary>
		/// Typed as object, so any content, including null, passes through GetValue&lt;object&gt;
		/// without a narrowing conversion.
		/// </summary>
		[DXTypedStyleDescription(typeof(CheckEditSettings), "Content")]
		[System.ComponentModel.Category("Data")]
		public object Content { get { return GetValue<object>(CheckEditSettings.ContentProperty, typeof(CheckEditSettings)); } set { SetValue(CheckEditSettings.ContentProperty, value); } }
		[DXTypedStyleDescription(typeof(CheckEditSettings), "Content")]
		[System.ComponentModel.Category("Data")]
		public MarkupExtension Content_Source { get { return GetSource_(CheckEditSettings.ContentProperty); } set { SetSource(CheckEditSettings.ContentProperty, value); } }
		[DXTypedStyleDescription(typeof(CheckEditSettings), "ContentTemplate")]
		[System.ComponentModel.Category("Appearance ")]
		public DataTemplate ContentTemplate { get { return GetValue<DataTemplate>(CheckEditSettings.ContentTemplateProperty, typeof(CheckEditSettings)); } set { SetValue(CheckEditSettings.ContentTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(CheckEditSettings), "ContentTemplate")]
		[System.ComponentModel.Category("Appearance ")]
		public MarkupExtension ContentTemplate_Source { get { return GetSource_(CheckEditSettings.ContentTemplateProperty); } set { SetSource(CheckEditSettings.ContentTemplateProperty, value); } }
		/// <summary>
		/// A DataTemplateSelector lets the template be chosen per content item instead of being
		/// fixed, as it is with ContentTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(CheckEditSettings), "ContentTemplateSelector")]
		[System.ComponentModel.Category("Appearance ")]
		public DataTemplateSelector ContentTemplateSelector { get { return GetValue<DataTemplateSelector>(CheckEditSettings.ContentTemplateSelectorProperty, typeof(CheckEditSettings)); } set { SetValue(CheckEditSettings.ContentTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(CheckEditSettings), "ContentTemplateSelector")]
		[System.ComponentModel.Category("Appearance ")]
		public MarkupExtension ContentTemplateSelector_Source { get { return GetSource_(CheckEditSettings.ContentTemplateSelectorProperty); } set { SetSource(CheckEditSettings.ContentTemplateSelectorProperty, value); } }
		/// <summary>
		/// Stored as a plain bool under IsThreeStateProperty; this style records the flag and
		/// leaves its effect to CheckEditSettings.
		/// </summary>
		[DXTypedStyleDescription(typeof(CheckEditSettings), "IsThreeState")]
		[System.ComponentModel.Category("Behavior")]
		public bool IsThreeState { get { return GetValue<bool>(CheckEditSettings.IsThreeStateProperty, typeof(CheckEditSettings)); } set { SetValue(CheckEditSettings.IsThreeStateProperty, value); } }
		[DXTypedStyleDescription(typeof(CheckEditSettings), "IsThreeState")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension IsThreeState_Source { get { return GetSource_(CheckEditSettings.IsThreeStateProperty); } set { SetSource(CheckEditSettings.IsThreeStateProperty, value); } }
	}
}
