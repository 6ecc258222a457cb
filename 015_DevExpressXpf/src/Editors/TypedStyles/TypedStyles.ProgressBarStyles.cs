/*
 * Adds style and trigger-extension types for the progress bar style settings. Only the base pair
 * declares a property: AccelerateRatio, read and written as a double through the
 * BaseProgressBarStyleSettings property key. The base style also accepts it as a MarkupExtension
 * source. The plain and marquee variants inherit it and change only the reported target type.
 */
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System;

namespace DevExpress.Xpf.Editors.TypedStyles {
	public class BaseProgressBarStyleSettingsStyle : BaseEditStyleSettingsStyle {
		protected override Type GetTargetType() { return typeof(BaseProgressBarStyleSettings); }
		[DXTypedStyleDescription(typeof(BaseProgressBarStyleSettings), "AccelerateRatio")]
		public double AccelerateRatio {
			get { return GetValue<System.Double>(BaseProgressBarStyleSettings.AccelerateRatioProperty, typeof(BaseProgressBarStyleSettings)); }
			set { SetValue(BaseProgressBarStyleSettings.AccelerateRatioProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseProgressBarStyleSettings), "AccelerateRatio")]
		public System.Windows.Markup.MarkupExtension AccelerateRatio_Source {
			get { return GetSource_(BaseProgressBarStyleSettings.AccelerateRatioProperty); }
			set { SetSource(BaseProgressBarStyleSettings.AccelerateRatioProperty, value); }
		}
	}
	public class BaseProgressBarStyleSettingsTriggerExtension : BaseEditStyleSettingsTriggerExtension {
		[DXTypedStyleDescription(typeof(BaseProgressBarStyleSettings), "AccelerateRatio")]
		public double AccelerateRatio {
			get { return GetValue<System.Double>(BaseProgressBarStyleSettings.AccelerateRatioProperty, typeof(BaseProgressBarStyleSettings)); }
			set { SetValue(BaseProgressBarStyleSettings.AccelerateRatioProperty, value); }
		}
	}
	/// <summary>
	/// Inherits AccelerateRatio and its _Source member from the base style; only the target type
	/// changes, to ProgressBarStyleSettings.
	/// </summary>
	public class ProgressBarStyleSettingsStyle : BaseProgressBarStyleSettingsStyle {
		protected override Type GetTargetType() { return typeof(ProgressBarStyleSettings); }
	}
	public class ProgressBarStyleSettingsTriggerExtension : BaseProgressBarStyleSettingsTriggerExtension {
	}
	public class ProgressBarMarqueeStyleSettingsStyle : BaseProgressBarStyleSettingsStyle {
		protected override Type GetTargetType() { return typeof(ProgressBarMarqueeStyleSettings); }
	}
	/// <summary>
	/// Reaches AccelerateRatio through its base trigger extension, like the plain progress bar
	/// variant.
	/// </summary>
	public class ProgressBarMarqueeStyleSettingsTriggerExtension : BaseProgressBarStyleSettingsTriggerExtension {
	}
}
