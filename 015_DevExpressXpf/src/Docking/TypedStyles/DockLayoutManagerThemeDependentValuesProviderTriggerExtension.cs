/*
 * Exposes Win32ResourcePath of DockLayoutManagerThemeDependentValuesProvider as a typed property
 * for trigger markup, building on FrameworkElementTriggerExtension. Unlike the matching style, it
 * has no _Source member and no GetTargetType override.
 */
using DevExpress.Xpf.Docking;
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {
	/// <summary>
	/// Hidden from code completion and property browsers, like the matching style class.
	/// </summary>
	[EditorBrowsable(EditorBrowsableState.Never)]
	[Browsable(false)]
	public class DockLayoutManagerThemeDependentValuesProviderTriggerExtension : System.Windows.TypedStyles.FrameworkElementTriggerExtension {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DockLayoutManagerThemeDependentValuesProvider), "Win32ResourcePath")]
		public Uri Win32ResourcePath { get { return GetValue<Uri>(DevExpress.Xpf.Docking.DockLayoutManagerThemeDependentValuesProvider.Win32ResourcePathProperty, typeof(DevExpress.Xpf.Docking.DockLayoutManagerThemeDependentValuesProvider)); } set { SetValue(DevExpress.Xpf.Docking.DockLayoutManagerThemeDependentValuesProvider.Win32ResourcePathProperty, value); } } 
	} 
}
