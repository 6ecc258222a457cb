/*
 * Retargets the ActualPropertyProvider style to BrushEditPropertyProvider. The style and its
 * trigger extension add no members of their own beyond that override.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Utils.Design;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles{
	public class BrushEditPropertyProviderStyle : ActualPropertyProviderStyle {
		protected override Type GetTargetType() {
			return typeof(BrushEditPropertyProvider);
		}
	}
	public class BrushEditPropertyProviderTriggerExtension : ActualPropertyProviderTriggerExtension {
	}
}
