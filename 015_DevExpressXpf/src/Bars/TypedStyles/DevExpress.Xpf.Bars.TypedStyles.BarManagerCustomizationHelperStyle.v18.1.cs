/*
 * Exposes two settings owned by BarManagerCustomizationHelper, MenuGlyphSize and
 * SerializationName, as a typed style built directly on TypedStyleBase rather than on a control
 * style. Unlike the control styles alongside it, this class declares no GetTargetType override.
 * Each setting is a typed member plus a _Source member that accepts a markup extension, and both
 * are keyed by the same dependency property.
 */
using System.Windows;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;

namespace DevExpress.Xpf.Bars.TypedStyles {
	public class BarManagerCustomizationHelperStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
		/// <summary>
		/// GlyphSize values go through GetValue and SetValue, keyed by MenuGlyphSizeProperty, with
		/// BarManagerCustomizationHelper named as the owner type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.BarManagerCustomizationHelper), "MenuGlyphSize")]
		public DevExpress.Xpf.Bars.GlyphSize MenuGlyphSize { get { return GetValue<DevExpress.Xpf.Bars.GlyphSize>(DevExpress.Xpf.Bars.BarManagerCustomizationHelper.MenuGlyphSizeProperty, typeof(DevExpress.Xpf.Bars.BarManagerCustomizationHelper)); } set { SetValue(DevExpress.Xpf.Bars.BarManagerCustomizationHelper.MenuGlyphSizeProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.BarManagerCustomizationHelper), "MenuGlyphSize")]
		public System.Windows.Markup.MarkupExtension MenuGlyphSize_Source { get { return GetSource_(DevExpress.Xpf.Bars.BarManagerCustomizationHelper.MenuGlyphSizeProperty); } set { SetSource(DevExpress.Xpf.Bars.BarManagerCustomizationHelper.MenuGlyphSizeProperty, value); } }
		/// <summary>
		/// A string setting; the typed member and SerializationName_Source share
		/// SerializationNameProperty, so both describe one value.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.BarManagerCustomizationHelper), "SerializationName")]
		public string SerializationName { get { return GetValue<string>(DevExpress.Xpf.Bars.BarManagerCustomizationHelper.SerializationNameProperty, typeof(DevExpress.Xpf.Bars.BarManagerCustomizationHelper)); } set { SetValue(DevExpress.Xpf.Bars.BarManagerCustomizationHelper.SerializationNameProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.BarManagerCustomizationHelper), "SerializationName")]
		public System.Windows.Markup.MarkupExtension SerializationName_Source { get { return GetSource_(DevExpress.Xpf.Bars.BarManagerCustomizationHelper.SerializationNameProperty); } set { SetSource(DevExpress.Xpf.Bars.BarManagerCustomizationHelper.SerializationNameProperty, value); } }
	}
}
