/*
 * Styles psvControl with only the members inherited from ControlStyle, and GetTargetType below
 * names psvControl as the styled type.
 */
using DevExpress.Xpf.Docking.Base;
using System;
using System.Windows;
using System.Windows.Automation.Peers;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.Docking.VisualElements;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {	public class psvControlStyle : System.Windows.Controls.TypedStyles.ControlStyle { 
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Docking.VisualElements.psvControl);
		}

	} 
}
