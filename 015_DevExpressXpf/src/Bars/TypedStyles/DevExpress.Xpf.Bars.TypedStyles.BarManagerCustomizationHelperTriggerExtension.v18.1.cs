/*
 * Trigger counterpart of the BarManagerCustomizationHelper style, built on
 * TypedTriggerBaseExtension and exposing MenuGlyphSize and SerializationName as typed values. Each
 * getter and setter forwards to GetValue and SetValue, keyed by the helper's dependency property
 * with the helper as owner type. No _Source member is declared here, unlike in the style class.
 */
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.ComponentModel.Design.Serialization;

namespace DevExpress.Xpf.Bars.TypedStyles {
	public class BarManagerCustomizationHelperTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.BarManagerCustomizationHelper), "MenuGlyphSize")]
		public DevExpress.Xpf.Bars.GlyphSize MenuGlyphSize { get { return GetValue<DevExpress.Xpf.Bars.GlyphSize>(DevExpress.Xpf.Bars.BarManagerCustomizationHelper.MenuGlyphSizeProperty, typeof(DevExpress.Xpf.Bars.BarManagerCustomizationHelper)); } set { SetValue(DevExpress.Xpf.Bars.BarManagerCustomizationHelper.MenuGlyphSizeProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.BarManagerCustomizationHelper), "SerializationName")]
		public string SerializationName { get { return GetValue<string>(DevExpress.Xpf.Bars.BarManagerCustomizationHelper.SerializationNameProperty, typeof(DevExpress.Xpf.Bars.BarManagerCustomizationHelper)); } set { SetValue(DevExpress.Xpf.Bars.BarManagerCustomizationHelper.SerializationNameProperty, value); } }
	}
}
