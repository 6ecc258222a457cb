/*
 * Typed style and trigger for ItemData, whose single dependency property, ItemDataProperty, holds
 * an IItemData. The style offers a typed value and a MarkupExtension source for that property, and
 * the trigger offers the typed value only.
 */
namespace DevExpress.Xpf.Scheduling.Panels.TypedStyles {
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup;
	using System.Windows;

	/// <summary>
	/// Unlike the control styles in these files, it derives directly from TypedStyleBase.
	/// </summary>
	public class ItemDataStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Panels.ItemData), "ItemData")]
		public IItemData ItemData {
			// The fully qualified type name is needed because, inside this class, the simple name
			// ItemData binds to the property declared here, not to the type.
			get { return GetValue<IItemData>(DevExpress.Xpf.Scheduling.Panels.ItemData.ItemDataProperty, typeof(DevExpress.Xpf.Scheduling.Panels.ItemData)); }
			set { SetValue(DevExpress.Xpf.Scheduling.Panels.ItemData.ItemDataProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Panels.ItemData), "ItemData")]
		public MarkupExtension ItemData_Source {
			get { return GetSource_(DevExpress.Xpf.Scheduling.Panels.ItemData.ItemDataProperty); }
			set { SetSource(DevExpress.Xpf.Scheduling.Panels.ItemData.ItemDataProperty, value); }
		}
	}
	public class ItemDataTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Panels.ItemData), "ItemData")]
		public IItemData ItemData {
			get { return GetValue<IItemData>(DevExpress.Xpf.Scheduling.Panels.ItemData.ItemDataProperty, typeof(DevExpress.Xpf.Scheduling.Panels.ItemData)); }
			set { SetValue(DevExpress.Xpf.Scheduling.Panels.ItemData.ItemDataProperty, value); }
		}
	}
}
