/*
 * Defines a typed style for the Primitives StatusBar on top of ItemsControlStyle, adding
 * UsesItemContainerTemplate as a value property and a _Source property. Both take their dependency
 * property from DevExpress.Xpf.TypedStyles.LocalProperties rather than from a field on StatusBar.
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
	public class StatusBarStyle : System.Windows.Controls.TypedStyles.ItemsControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(System.Windows.Controls.Primitives.StatusBar);
		}
		/// <summary>
		/// Gets its key from the Value member of
		/// LocalProperties.StatusBar_UsesItemContainerTemplate. It passes StatusBar as the owner
		/// type, like the other wrappers, and has no Description attribute.
		/// </summary>
		public bool UsesItemContainerTemplate { get { return GetValue<bool>(DevExpress.Xpf.TypedStyles.LocalProperties.StatusBar_UsesItemContainerTemplate.Value, typeof(System.Windows.Controls.Primitives.StatusBar)); } set { SetValue(DevExpress.Xpf.TypedStyles.LocalProperties.StatusBar_UsesItemContainerTemplate.Value, value); } }
		/// <summary>
		/// Source form that uses the same LocalProperties key, so both members address one
		/// property.
		/// </summary>
		public MarkupExtension UsesItemContainerTemplate_Source { get { return GetSource_(DevExpress.Xpf.TypedStyles.LocalProperties.StatusBar_UsesItemContainerTemplate.Value); } set { SetSource(DevExpress.Xpf.TypedStyles.LocalProperties.StatusBar_UsesItemContainerTemplate.Value, value); } }
	}
}
