/*
 * Retargets the Control style to DXDesignTimeControl. The data-source styles derive from this
 * class and override GetTargetType again.
 */
using System;
using DevExpress.Utils.Design;
using DevExpress.Xpf.Core;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Core.TypedStyles {
	public class DXDesignTimeControlStyle : ControlStyle {
		protected override Type GetTargetType() { return typeof(DXDesignTimeControl); }
	}
	public class DXDesignTimeControlTriggerExtension : ControlTriggerExtension {
	}
}
