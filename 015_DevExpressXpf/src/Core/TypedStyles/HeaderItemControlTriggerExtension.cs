/*
 * Exposes seven HeaderItemControl properties as typed members of a trigger, alongside the button
 * trigger members it inherits. Each getter reads through GetValue with the dependency property and
 * the HeaderItemControl owner type. Each setter passes the value to SetValue under the same
 * property, so trigger conditions are keyed by dependency property rather than held in fields.
 * DXTypedStyleDescription on each member ties it to the owner type and the property name it
 * mirrors. No MarkupExtension source forms are offered, so trigger values are plain constants.
 */
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Core.TypedStyles {
	public class HeaderItemControlTriggerExtension : ButtonTriggerExtension {
		[DXTypedStyleDescription(typeof(HeaderItemControl), "ShowBorder")]
		public bool ShowBorder { get { return GetValue<bool>(HeaderItemControl.ShowBorderProperty, typeof(HeaderItemControl)); } set { SetValue(HeaderItemControl.ShowBorderProperty, value); } }
		[DXTypedStyleDescription(typeof(HeaderItemControl), "TemplateProvider")]
		public HeaderItemControlTemplateProvider TemplateProvider { get { return GetValue<HeaderItemControlTemplateProvider>(HeaderItemControl.TemplateProviderProperty, typeof(HeaderItemControl)); } set { SetValue(HeaderItemControl.TemplateProviderProperty, value); } }
		[DXTypedStyleDescription(typeof(HeaderItemControl), "CloseTemplateProvider")]
		public CloseHeaderItemControlTemplateProvider CloseTemplateProvider { get { return GetValue<CloseHeaderItemControlTemplateProvider>(HeaderItemControl.CloseTemplateProviderProperty, typeof(HeaderItemControl)); } set { SetValue(HeaderItemControl.CloseTemplateProviderProperty, value); } }
		[DXTypedStyleDescription(typeof(HeaderItemControl), "CommonTemplateProvider")]
		public CommonHeaderItemControlTemplateProvider CommonTemplateProvider { get { return GetValue<CommonHeaderItemControlTemplateProvider>(HeaderItemControl.CommonTemplateProviderProperty, typeof(HeaderItemControl)); } set { SetValue(HeaderItemControl.CommonTemplateProviderProperty, value); } }
		/// <summary>
		/// Uses the same CloseHeaderItemControlTemplateProvider type as CloseTemplateProvider but
		/// its own dependency property, so the two can hold different providers.
		/// </summary>
		[DXTypedStyleDescription(typeof(HeaderItemControl), "ExtendedCloseTemplateProvider")]
		public CloseHeaderItemControlTemplateProvider ExtendedCloseTemplateProvider { get { return GetValue<CloseHeaderItemControlTemplateProvider>(HeaderItemControl.ExtendedCloseTemplateProviderProperty, typeof(HeaderItemControl)); } set { SetValue(HeaderItemControl.ExtendedCloseTemplateProviderProperty, value); } }
		[DXTypedStyleDescription(typeof(HeaderItemControl), "ExtendedCommonTemplateProvider")]
		public CommonHeaderItemControlTemplateProvider ExtendedCommonTemplateProvider { get { return GetValue<CommonHeaderItemControlTemplateProvider>(HeaderItemControl.ExtendedCommonTemplateProviderProperty, typeof(HeaderItemControl)); } set { SetValue(HeaderItemControl.ExtendedCommonTemplateProviderProperty, value); } }
		/// <summary>
		/// Stored next to the extended providers, but this class only records the flag and does not
		/// itself choose between regular and extended providers.
		/// </summary>
		[DXTypedStyleDescription(typeof(HeaderItemControl), "UseExtendedTemplateProviders")]
		public bool UseExtendedTemplateProviders { get { return GetValue<bool>(HeaderItemControl.UseExtendedTemplateProvidersProperty, typeof(HeaderItemControl)); } set { SetValue(HeaderItemControl.UseExtendedTemplateProvidersProperty, value); } }
	}
}
