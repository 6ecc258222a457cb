/*
 * Wraps the NestedDonutGroup dependency property of NestedDonut2DGroupItemsControl for typed
 * styling. The style exposes it both as a NestedDonut2DGroup value and as a MarkupExtension
 * through NestedDonutGroup_Source, both on NestedDonutGroupProperty. The trigger extension exposes
 * only the value form, with the same key and owner type.
 */
using System;
using System.Windows;
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.Native;
using System.Windows.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows.Media.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class NestedDonut2DGroupItemsControlStyle : Diagram2DItemsControlStyle {
		/// <summary>
		/// Returns NestedDonut2DGroupItemsControl, the owner of the one key this style adds.
		/// Everything else comes from Diagram2DItemsControlStyle.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(NestedDonut2DGroupItemsControl);}
		/// <summary>
		/// Filed under the Data category, unlike the Common and Presentation members of the other
		/// item styles.
		/// </summary>
		[ System.ComponentModel.Category("Data")]
		[ DXTypedStyleDescription(typeof(NestedDonut2DGroupItemsControl), "NestedDonutGroup")]
		public NestedDonut2DGroup NestedDonutGroup {
			get { return GetValue<NestedDonut2DGroup>(NestedDonut2DGroupItemsControl.NestedDonutGroupProperty, typeof(NestedDonut2DGroupItemsControl));}
			set { SetValue(NestedDonut2DGroupItemsControl.NestedDonutGroupProperty, value);}
		 }
		[ DXTypedStyleDescription(typeof(NestedDonut2DGroupItemsControl), "NestedDonutGroup")]
		[ System.ComponentModel.Category("Data")]
		public MarkupExtension NestedDonutGroup_Source {
			get { return GetSource_(NestedDonut2DGroupItemsControl.NestedDonutGroupProperty);}
			set {SetSource(NestedDonut2DGroupItemsControl.NestedDonutGroupProperty, value);}
		 }

    }

    /// <summary>
    /// Trigger counterpart using the same NestedDonutGroupProperty key and owner type, also in the
    /// Data category.
    /// </summary>
    public class NestedDonut2DGroupItemsControlTriggerExtension : Diagram2DItemsControlTriggerExtension {
        [ System.ComponentModel.Category("Data")]
        [ DXTypedStyleDescription(typeof(NestedDonut2DGroupItemsControl), "NestedDonutGroup")]
        public NestedDonut2DGroup NestedDonutGroup {
            get { return GetValue<NestedDonut2DGroup>(NestedDonut2DGroupItemsControl.NestedDonutGroupProperty, typeof(NestedDonut2DGroupItemsControl));}
            set { SetValue(NestedDonut2DGroupItemsControl.NestedDonutGroupProperty, value);}
         }
    }
}
