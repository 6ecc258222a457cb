/*
 * Defines a typed style for TabPanel with no members of its own; it inherits the PanelStyle
 * members and only overrides GetTargetType to return TabPanel.
 */
using DevExpress.Xpf.Markup;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.TypedStyles.Native;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles.Serialization;
using System;

namespace System.Windows.Controls.Primitives.TypedStyles {
	public class TabPanelStyle : System.Windows.Controls.TypedStyles.PanelStyle {
		protected override System.Type GetTargetType() {
			return typeof(System.Windows.Controls.Primitives.TabPanel);
		}
	}
}
