/*
 * Exposes the ContainerKey and Orientation properties of BarLayoutItemsControlBase as typed
 * members of a style and of a trigger extension, so XAML can set them by name with their real
 * types. Each getter reads through GetValue with the dependency property and the type that
 * declares it, and each setter hands the value to SetValue under the same property key. The style
 * also gives every property a _Source twin that takes a MarkupExtension instead of a literal
 * value, via GetSource_ and SetSource. The trigger extension keeps only the literal form.
 */
using System;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
using System.Windows;
namespace DevExpress.Xpf.Bars.TypedStyles {
	public class BarLayoutItemsControlBaseStyle : BarItemsControlStyle {
		/// <summary>
		/// Overrides the inherited target so this style is tied to BarLayoutItemsControlBase
		/// instead of whatever type BarItemsControlStyle reports.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(BarLayoutItemsControlBase);
		}
		[DXTypedStyleDescription(typeof(BarLayoutItemsControlBase), "ContainerKey")]
		public object ContainerKey {
			get { return GetValue<object>(BarLayoutItemsControlBase.ContainerKeyProperty, typeof(BarLayoutItemsControlBase)); }
			set { SetValue(BarLayoutItemsControlBase.ContainerKeyProperty, value); }
		}
		/// <summary>
		/// Addresses the same ContainerKey property as the member above, but takes a markup
		/// extension such as a binding or resource reference instead of a fixed value.
		/// </summary>
		[DXTypedStyleDescription(typeof(BarLayoutItemsControlBase), "ContainerKey")]
		public MarkupExtension ContainerKey_Source {
			get { return GetSource_(BarLayoutItemsControlBase.ContainerKeyProperty); }
			set { SetSource(BarLayoutItemsControlBase.ContainerKeyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarLayoutItemsControlBase), "Orientation")]
		public System.Windows.Controls.Orientation Orientation {
			get { return GetValue<System.Windows.Controls.Orientation>(BarLayoutItemsControlBase.OrientationProperty, typeof(BarLayoutItemsControlBase)); }
			set { SetValue(BarLayoutItemsControlBase.OrientationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarLayoutItemsControlBase), "Orientation")]
		public MarkupExtension Orientation_Source {
			get { return GetSource_(BarLayoutItemsControlBase.OrientationProperty); }
			set { SetSource(BarLayoutItemsControlBase.OrientationProperty, value); }
		}
	}

	/// <summary>
	/// Trigger counterpart built on BarItemsControlTriggerExtension; it has no _Source members, so
	/// its properties are set only as literal values.
	/// </summary>
	public class BarLayoutItemsControlBaseTriggerExtension : BarItemsControlTriggerExtension {
		[DXTypedStyleDescription(typeof(BarLayoutItemsControlBase), "ContainerKey")]
		public object ContainerKey {
			get { return GetValue<object>(BarLayoutItemsControlBase.ContainerKeyProperty, typeof(BarLayoutItemsControlBase)); }
			set { SetValue(BarLayoutItemsControlBase.ContainerKeyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarLayoutItemsControlBase), "Orientation")]
		public System.Windows.Controls.Orientation Orientation {
			get { return GetValue<System.Windows.Controls.Orientation>(BarLayoutItemsControlBase.OrientationProperty, typeof(BarLayoutItemsControlBase)); }
			set { SetValue(BarLayoutItemsControlBase.OrientationProperty, value); }
		}
	}
}
