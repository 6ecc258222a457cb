/*
 * Typed style and trigger extension for Pseudo3DBarModelPanel, a panel type. Both derive from
 * panel base classes, not from the model control bases. They expose only Sides, a SolidSides value
 * read and written through GetValue and SetValue with SidesProperty. The style also offers
 * Sides_Source for a markup extension, while the trigger extension does not.
 */
using System;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class Pseudo3DBarModelPanelStyle : PanelStyle
	{
		protected override System.Type GetTargetType()
		{
			return typeof(Pseudo3DBarModelPanel);
		}
		/// <summary>
		/// Unlike the chart model control styles, this property carries no Category attribute. The
		/// getter passes Pseudo3DBarModelPanel as the owner type.
		/// </summary>
		[DXTypedStyleDescription(typeof(Pseudo3DBarModelPanel), "Sides")]
		public SolidSides Sides
		{
			get { return GetValue<SolidSides>(Pseudo3DBarModelPanel.SidesProperty, typeof(Pseudo3DBarModelPanel)); }
			set { SetValue(Pseudo3DBarModelPanel.SidesProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of Sides, keyed by the same SidesProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(Pseudo3DBarModelPanel), "Sides")]
		public MarkupExtension Sides_Source
		{
			get { return GetSource_(Pseudo3DBarModelPanel.SidesProperty); }
			set { SetSource(Pseudo3DBarModelPanel.SidesProperty, value); }
		}
	}
	public class Pseudo3DBarModelPanelTriggerExtension : PanelTriggerExtension
	{
		/// <summary>
		/// Same getter and setter as the style's Sides property.
		/// </summary>
		[DXTypedStyleDescription(typeof(Pseudo3DBarModelPanel), "Sides")]
		public SolidSides Sides
		{
			get { return GetValue<SolidSides>(Pseudo3DBarModelPanel.SidesProperty, typeof(Pseudo3DBarModelPanel)); }
			set { SetValue(Pseudo3DBarModelPanel.SidesProperty, value); }
		}
	}
}
