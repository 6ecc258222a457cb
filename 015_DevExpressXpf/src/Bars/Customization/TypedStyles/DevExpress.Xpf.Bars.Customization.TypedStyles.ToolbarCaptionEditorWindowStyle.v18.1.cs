/*
 * Points the window typed style at ToolbarCaptionEditorWindow through GetTargetType, so the
 * inherited WindowStyle settings describe that window type.
 */
using System;
using System.Windows;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class ToolbarCaptionEditorWindowStyle :System.Windows.TypedStyles.WindowStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Bars.Customization.ToolbarCaptionEditorWindow); }
	}
}
