/*
 * Builds on the actual-property-provider style and overrides only GetTargetType, naming
 * CheckEditPropertyProvider as the target.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using System.Windows.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles {
	public class CheckEditPropertyProviderStyle : ActualPropertyProviderStyle {
		protected override Type GetTargetType() {
			return typeof(CheckEditPropertyProvider);
		}
	}
}
