/*
 * Typed style for AxisElementTitlePanel, with GetTargetType returning that panel type. Its one
 * property comes as a pair keyed on AxisElementTitlePanel.TitleProperty. Title reads with GetValue
 * and writes with SetValue as an AxisElementTitleBase, while Title_Source passes a MarkupExtension
 * to SetSource under the same key, so both members set one property by different routes.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class AxisElementTitlePanelStyle : PanelStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.AxisElementTitlePanel);
		}
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisElementTitlePanel), nameof(DevExpress.Xpf.Charts.AxisElementTitlePanel.Title))]
		public DevExpress.Xpf.Charts.AxisElementTitleBase Title {
			get { return this.GetValue<DevExpress.Xpf.Charts.AxisElementTitleBase>(DevExpress.Xpf.Charts.AxisElementTitlePanel.TitleProperty, typeof(DevExpress.Xpf.Charts.AxisElementTitlePanel)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisElementTitlePanel.TitleProperty, value); }
		}
		/// <summary>
		/// The _Source half repeats the typed member's description attribute, so tooling shows both
		/// members as the same Title setting.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisElementTitlePanel), nameof(DevExpress.Xpf.Charts.AxisElementTitlePanel.Title))]
		public System.Windows.Markup.MarkupExtension Title_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.AxisElementTitlePanel.TitleProperty); }
			set { SetSource(DevExpress.Xpf.Charts.AxisElementTitlePanel.TitleProperty, value); }
		}
	}
}
