/*
 * Typed wrappers for two helpers: EditSettings on InplaceBaseEditHelper and FocusOnLoad on
 * BaseEditFocusHelper. Each helper gets a TypedStyleBase style, where a value can be set as a
 * literal or through a MarkupExtension source. Each also gets a trigger extension that accepts
 * only the literal value. None of the four classes overrides GetTargetType; the helper type is
 * passed as the owner argument to GetValue.
 */
namespace DevExpress.Xpf.Core.ConditionalFormatting.TypedStyles {
	using System.Windows.Markup;
	using DevExpress.Xpf.Editors.Settings;
	using DevExpress.Xpf.TypedStyles;

	public class InplaceBaseEditHelperStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(InplaceBaseEditHelper), "EditSettings")]
		public DevExpress.Xpf.Editors.Settings.BaseEditSettings EditSettings { get { return GetValue<DevExpress.Xpf.Editors.Settings.BaseEditSettings>(InplaceBaseEditHelper.EditSettingsProperty, typeof(InplaceBaseEditHelper)); } set { SetValue(InplaceBaseEditHelper.EditSettingsProperty, value); } }
		/// <summary>
		/// EditSettings_Source lets a markup extension supply the BaseEditSettings object. It calls
		/// SetSource on the same property key that EditSettings uses.
		/// </summary>
		[DXTypedStyleDescription(typeof(InplaceBaseEditHelper), "EditSettings")]
		public System.Windows.Markup.MarkupExtension EditSettings_Source { get { return GetSource_(InplaceBaseEditHelper.EditSettingsProperty); } set { SetSource(InplaceBaseEditHelper.EditSettingsProperty, value); } }
	}
	public class InplaceBaseEditHelperTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(InplaceBaseEditHelper), "EditSettings")]
		public DevExpress.Xpf.Editors.Settings.BaseEditSettings EditSettings { get { return GetValue<DevExpress.Xpf.Editors.Settings.BaseEditSettings>(InplaceBaseEditHelper.EditSettingsProperty, typeof(InplaceBaseEditHelper)); } set { SetValue(InplaceBaseEditHelper.EditSettingsProperty, value); } }
	}
	/// <summary>
	/// The second helper in this file follows the same style and trigger pattern for a single bool.
	/// </summary>
	public class BaseEditFocusHelperStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(BaseEditFocusHelper), "FocusOnLoad")]
		public bool FocusOnLoad { get { return GetValue<bool>(BaseEditFocusHelper.FocusOnLoadProperty, typeof(BaseEditFocusHelper)); } set { SetValue(BaseEditFocusHelper.FocusOnLoadProperty, value); } }
		[DXTypedStyleDescription(typeof(BaseEditFocusHelper), "FocusOnLoad")]
		public System.Windows.Markup.MarkupExtension FocusOnLoad_Source { get { return GetSource_(BaseEditFocusHelper.FocusOnLoadProperty); } set { SetSource(BaseEditFocusHelper.FocusOnLoadProperty, value); } }
	}
	/// <summary>
	/// Matches FocusOnLoad as a plain bool; the trigger side has no source form.
	/// </summary>
	public class BaseEditFocusHelperTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(BaseEditFocusHelper), "FocusOnLoad")]
		public bool FocusOnLoad { get { return GetValue<bool>(BaseEditFocusHelper.FocusOnLoadProperty, typeof(BaseEditFocusHelper)); } set { SetValue(BaseEditFocusHelper.FocusOnLoadProperty, value); } }
	}
}
