/*
 * Exposes the four Thickness-valued dependency properties of TabPanelContainer as strongly typed
 * members of a style object, so a style can be written against them with compile-time checking.
 * Each property comes as a pair. The value member reads through the base class's generic GetValue,
 * keyed by the dependency property and the owner type, and writes through SetValue. The _Source
 * member stores a MarkupExtension for the same key through SetSource and reads it back with
 * GetSource_, so it holds an extension rather than a literal value.
 */
using System;
using System.Windows;
using DevExpress.Utils;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Core.Native.TypedStyles
{
	public class TabPanelContainerStyle : TabOrientablePanelStyle {
		/// <summary>
		/// Tells the base class which element type this style applies to; every dependency property
		/// used below is declared on that same type, so the two have to change together.
		/// </summary>
		protected override Type GetTargetType() { return typeof(TabPanelContainer); }
		[DXTypedStyleDescription(typeof(TabPanelContainer), "HoldMargin")]
		public System.Windows.Thickness HoldMargin { get { return GetValue<System.Windows.Thickness>(TabPanelContainer.HoldMarginProperty, typeof(TabPanelContainer)); } set { SetValue(TabPanelContainer.HoldMarginProperty, value); } }
		/// <summary>
		/// Uses the same HoldMarginProperty key as the value member above, so a literal and a
		/// markup-extension source address one property entry; the other _Source members follow the
		/// same pairing.
		/// </summary>
		[DXTypedStyleDescription(typeof(TabPanelContainer), "HoldMargin")]
		public System.Windows.Markup.MarkupExtension HoldMargin_Source { get { return GetSource_(TabPanelContainer.HoldMarginProperty); } set { SetSource(TabPanelContainer.HoldMarginProperty, value); } }
		[DXTypedStyleDescription(typeof(TabPanelContainer), "HoldPadding")]
		public System.Windows.Thickness HoldPadding { get { return GetValue<System.Windows.Thickness>(TabPanelContainer.HoldPaddingProperty, typeof(TabPanelContainer)); } set { SetValue(TabPanelContainer.HoldPaddingProperty, value); } }
		[DXTypedStyleDescription(typeof(TabPanelContainer), "HoldPadding")]
		public System.Windows.Markup.MarkupExtension HoldPadding_Source { get { return GetSource_(TabPanelContainer.HoldPaddingProperty); } set { SetSource(TabPanelContainer.HoldPaddingProperty, value); } }
		[DXTypedStyleDescription(typeof(TabPanelContainer), "NormalMargin")]
		public System.Windows.Thickness NormalMargin { get { return GetValue<System.Windows.Thickness>(TabPanelContainer.NormalMarginProperty, typeof(TabPanelContainer)); } set { SetValue(TabPanelContainer.NormalMarginProperty, value); } }
		[DXTypedStyleDescription(typeof(TabPanelContainer), "NormalMargin")]
		public System.Windows.Markup.MarkupExtension NormalMargin_Source { get { return GetSource_(TabPanelContainer.NormalMarginProperty); } set { SetSource(TabPanelContainer.NormalMarginProperty, value); } }
		[DXTypedStyleDescription(typeof(TabPanelContainer), "NormalPadding")]
		public System.Windows.Thickness NormalPadding { get { return GetValue<System.Windows.Thickness>(TabPanelContainer.NormalPaddingProperty, typeof(TabPanelContainer)); } set { SetValue(TabPanelContainer.NormalPaddingProperty, value); } }
		[DXTypedStyleDescription(typeof(TabPanelContainer), "NormalPadding")]
		public System.Windows.Markup.MarkupExtension NormalPadding_Source { get { return GetSource_(TabPanelContainer.NormalPaddingProperty); } set { SetSource(TabPanelContainer.NormalPaddingProperty, value); } }
	}
}
