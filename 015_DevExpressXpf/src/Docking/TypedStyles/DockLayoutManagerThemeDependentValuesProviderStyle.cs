/*
 * Gives a style for DockLayoutManagerThemeDependentValuesProvider one typed member,
 * Win32ResourcePath, on top of the inherited FrameworkElementStyle members. It also adds a _Source
 * twin that accepts a MarkupExtension for the same dependency property.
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
	/// Both attributes hide the class from code completion and from property browsers, though it
	/// stays public and usable in markup.
	/// </summary>
	[EditorBrowsable(EditorBrowsableState.Never)]
	[Browsable(false)]
	public class DockLayoutManagerThemeDependentValuesProviderStyle : System.Windows.TypedStyles.FrameworkElementStyle { 
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Docking.DockLayoutManagerThemeDependentValuesProvider);
		}

		/// <summary>
		/// Typed as Uri, the generic argument passed to GetValue, so code can assign it without
		/// string conversion.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DockLayoutManagerThemeDependentValuesProvider), "Win32ResourcePath")]
		public Uri Win32ResourcePath { get { return GetValue<Uri>(DevExpress.Xpf.Docking.DockLayoutManagerThemeDependentValuesProvider.Win32ResourcePathProperty, typeof(DevExpress.Xpf.Docking.DockLayoutManagerThemeDependentValuesProvider)); } set { SetValue(DevExpress.Xpf.Docking.DockLayoutManagerThemeDependentValuesProvider.Win32ResourcePathProperty, value); } } 
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DockLayoutManagerThemeDependentValuesProvider), "Win32ResourcePath")]
		public MarkupExtension Win32ResourcePath_Source { get { return GetSource_(DevExpress.Xpf.Docking.DockLayoutManagerThemeDependentValuesProvider.Win32ResourcePathProperty); } set { SetSource(DevExpress.Xpf.Docking.DockLayoutManagerThemeDependentValuesProvider.Win32ResourcePathProperty, value); } } 
	} 
}
