/*
 * Trigger-extension counterpart of AxisElementTitlePanelStyle, exposing Title keyed on
 * AxisElementTitlePanel.TitleProperty, read through GetValue and written through SetValue. It has
 * no Title_Source member and no GetTargetType override, so only a typed AxisElementTitleBase value
 * can be given here.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class AxisElementTitlePanelTriggerExtension : PanelTriggerExtension {
		#region Properties

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisElementTitlePanel), nameof(DevExpress.Xpf.Charts.AxisElementTitlePanel.Title))]
		public DevExpress.Xpf.Charts.AxisElementTitleBase Title {
			get { return this.GetValue<DevExpress.Xpf.Charts.AxisElementTitleBase>(DevExpress.Xpf.Charts.AxisElementTitlePanel.TitleProperty, typeof(DevExpress.Xpf.Charts.AxisElementTitlePanel)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisElementTitlePanel.TitleProperty, value); }
		}

		#endregion
	}
}
