/*
 * Points a ContentControl-based typed style at ErrorControl. The style and the trigger add nothing
 * else and inherit their members from the ContentControl pair.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Utils.Design;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles{
	public class ErrorControlStyle : ContentControlStyle {
		protected override Type GetTargetType() {
			return typeof(ErrorControl);
		}
	}
	public class ErrorControlTriggerExtension : ContentControlTriggerExtension {
	}
}
