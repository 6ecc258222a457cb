/*
 * Wrappers for ColumnChooserControlBase that expose its Owner, an ILogicalOwner, in both a style
 * and a trigger extension.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
	using System.ComponentModel;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	public class ColumnChooserControlBaseStyle : ControlStyle {
		protected override System.Type GetTargetType() { return typeof(ColumnChooserControlBase); }
		/// <summary>
		/// Browsable(false) hides Owner from property browsers, but the wrapper still reads and
		/// writes it like any other property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnChooserControlBase), "Owner")]
		[Browsable(false)]
		public ILogicalOwner Owner { get { return GetValue<ILogicalOwner>(ColumnChooserControlBase.OwnerProperty, typeof(ColumnChooserControlBase)); } set { SetValue(ColumnChooserControlBase.OwnerProperty, value); } }
		/// <summary>
		/// The source form has the same Browsable(false) and description attributes and lets a
		/// MarkupExtension supply Owner through SetSource.
		/// </summary>
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(ColumnChooserControlBase), "Owner")]
		public System.Windows.Markup.MarkupExtension Owner_Source { get { return GetSource_(ColumnChooserControlBase.OwnerProperty); } set { SetSource(ColumnChooserControlBase.OwnerProperty, value); } }
	}
	/// <summary>
	/// Trigger form of Owner, also hidden from property browsers, with no source member.
	/// </summary>
	public class ColumnChooserControlBaseTriggerExtension : ControlTriggerExtension {
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(ColumnChooserControlBase), "Owner")]
		public ILogicalOwner Owner { get { return GetValue<ILogicalOwner>(ColumnChooserControlBase.OwnerProperty, typeof(ColumnChooserControlBase)); } set { SetValue(ColumnChooserControlBase.OwnerProperty, value); } }
	}
}
