/*
 * Typed styles and trigger extensions for three predefined 2D bar model controls, each building on
 * the predefined bar base classes. Each style overrides GetTargetType to return its own control
 * type. Each brush property reads and writes the control's dependency property through the base
 * GetValue and SetValue. Each _Source counterpart stores a MarkupExtension for the same key
 * through GetSource_ and SetSource. The trigger extensions repeat the plain brush properties with
 * the same keys but have no _Source members, and the Quasi3D pair adds nothing beyond its target
 * type.
 */
using System;
using System.Windows.Media;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Charts.TypedStyles
{
	/// <summary>
	/// The style for the steel column bar adds two brushes to the predefined bar style, an inner
	/// top brush and an inner bottom brush.
	/// </summary>
	public class SteelColumnBar2DModelControlStyle : PredefinedBar2DModelControlStyle
	{
		/// <summary>
		/// Overrides the PredefinedBar2DModelControlStyle target, so the brush properties below
		/// resolve against SteelColumnBar2DModelControl.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(SteelColumnBar2DModelControl);
		}
		/// <summary>
		/// The Category attribute from System.ComponentModel groups this property under Brushes in
		/// property browsers. The getter passes SteelColumnBar2DModelControl as the owner type
		/// along with the dependency property key.
		/// </summary>
		[DXTypedStyleDescription(typeof(SteelColumnBar2DModelControl), "InnerBottomBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush InnerBottomBrush
		{
			get { return GetValue<Brush>(SteelColumnBar2DModelControl.InnerBottomBrushProperty, typeof(SteelColumnBar2DModelControl)); }
			set { SetValue(SteelColumnBar2DModelControl.InnerBottomBrushProperty, value); }
		}
		/// <summary>
		/// Holds a markup extension, for example a resource reference, for the same
		/// InnerBottomBrushProperty key that InnerBottomBrush writes as a concrete Brush.
		/// </summary>
		[DXTypedStyleDescription(typeof(SteelColumnBar2DModelControl), "InnerBottomBrush")]
		[System.ComponentModel.Category("Brushes")]
		public MarkupExtension InnerBottomBrush_Source
		{
			get { return GetSource_(SteelColumnBar2DModelControl.InnerBottomBrushProperty); }
			set { SetSource(SteelColumnBar2DModelControl.InnerBottomBrushProperty, value); }
		}
		/// <summary>
		/// Same pattern as InnerBottomBrush, keyed by InnerTopBrushProperty; the top and bottom
		/// brushes are separate properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(SteelColumnBar2DModelControl), "InnerTopBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush InnerTopBrush
		{
			get { return GetValue<Brush>(SteelColumnBar2DModelControl.InnerTopBrushProperty, typeof(SteelColumnBar2DModelControl)); }
			set { SetValue(SteelColumnBar2DModelControl.InnerTopBrushProperty, value); }
		}
		/// <summary>
		/// The markup-extension form of InnerTopBrush, read through GetSource_ and written through
		/// SetSource with InnerTopBrushProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(SteelColumnBar2DModelControl), "InnerTopBrush")]
		[System.ComponentModel.Category("Brushes")]
		public MarkupExtension InnerTopBrush_Source
		{
			get { return GetSource_(SteelColumnBar2DModelControl.InnerTopBrushProperty); }
			set { SetSource(SteelColumnBar2DModelControl.InnerTopBrushProperty, value); }
		}
	}
	/// <summary>
	/// Trigger counterpart of the steel column style, with the two inner brushes keyed by the same
	/// dependency properties as the style uses.
	/// </summary>
	public class SteelColumnBar2DModelControlTriggerExtension : PredefinedBar2DModelControlTriggerExtension
	{
		/// <summary>
		/// Same getter and setter as the style's InnerBottomBrush, so a trigger setter and a style
		/// setter reach one control property.
		/// </summary>
		[DXTypedStyleDescription(typeof(SteelColumnBar2DModelControl), "InnerBottomBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush InnerBottomBrush
		{
			get { return GetValue<Brush>(SteelColumnBar2DModelControl.InnerBottomBrushProperty, typeof(SteelColumnBar2DModelControl)); }
			set { SetValue(SteelColumnBar2DModelControl.InnerBottomBrushProperty, value); }
		}
		/// <summary>
		/// Keyed by InnerTopBrushProperty, matching the style's InnerTopBrush.
		/// </summary>
		[DXTypedStyleDescription(typeof(SteelColumnBar2DModelControl), "InnerTopBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush InnerTopBrush
		{
			get { return GetValue<Brush>(SteelColumnBar2DModelControl.InnerTopBrushProperty, typeof(SteelColumnBar2DModelControl)); }
			set { SetValue(SteelColumnBar2DModelControl.InnerTopBrushProperty, value); }
		}
	}
	/// <summary>
	/// Declares no brush properties, so only the members inherited from
	/// PredefinedBar2DModelControlStyle are available for this control.
	/// </summary>
	public class Quasi3DBar2DModelControlStyle : PredefinedBar2DModelControlStyle
	{
		protected override Type GetTargetType()
		{
			// Naming Quasi3DBar2DModelControl here is the only thing that separates this style
			// from its base.
			return typeof(Quasi3DBar2DModelControl);
		}
	}
	/// <summary>
	/// Empty trigger extension, kept so that the Quasi3D control has a trigger type matching its
	/// style.
	/// </summary>
	public class Quasi3DBar2DModelControlTriggerExtension : PredefinedBar2DModelControlTriggerExtension
	{
	}
	/// <summary>
	/// The glass cylinder style exposes six brushes, a base brush and a side-surface brush for each
	/// of the left, middle and right edges.
	/// </summary>
	public class GlassCylinderBar2DModelControlStyle : PredefinedBar2DModelControlStyle
	{
		/// <summary>
		/// Returns GlassCylinderBar2DModelControl, the owner of all six brush dependency properties
		/// used below.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(GlassCylinderBar2DModelControl);
		}
		/// <summary>
		/// The getter passes GlassCylinderBar2DModelControl as the owner type. The setter passes
		/// the value through unchecked to SetValue with LeftEdgeBaseBrushProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "LeftEdgeBaseBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush LeftEdgeBaseBrush
		{
			get { return GetValue<Brush>(GlassCylinderBar2DModelControl.LeftEdgeBaseBrushProperty, typeof(GlassCylinderBar2DModelControl)); }
			set { SetValue(GlassCylinderBar2DModelControl.LeftEdgeBaseBrushProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of LeftEdgeBaseBrush, sharing its LeftEdgeBaseBrushProperty key.
		/// </summary>
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "LeftEdgeBaseBrush")]
		[System.ComponentModel.Category("Brushes")]
		public MarkupExtension LeftEdgeBaseBrush_Source
		{
			get { return GetSource_(GlassCylinderBar2DModelControl.LeftEdgeBaseBrushProperty); }
			set { SetSource(GlassCylinderBar2DModelControl.LeftEdgeBaseBrushProperty, value); }
		}
		/// <summary>
		/// The side-surface brush of the left edge is its own dependency property, separate from
		/// LeftEdgeBaseBrush.
		/// </summary>
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "LeftEdgeSideSurfaceBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush LeftEdgeSideSurfaceBrush
		{
			get { return GetValue<Brush>(GlassCylinderBar2DModelControl.LeftEdgeSideSurfaceBrushProperty, typeof(GlassCylinderBar2DModelControl)); }
			set { SetValue(GlassCylinderBar2DModelControl.LeftEdgeSideSurfaceBrushProperty, value); }
		}
		/// <summary>
		/// Holds the markup extension for LeftEdgeSideSurfaceBrushProperty through GetSource_ and
		/// SetSource.
		/// </summary>
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "LeftEdgeSideSurfaceBrush")]
		[System.ComponentModel.Category("Brushes")]
		public MarkupExtension LeftEdgeSideSurfaceBrush_Source
		{
			get { return GetSource_(GlassCylinderBar2DModelControl.LeftEdgeSideSurfaceBrushProperty); }
			set { SetSource(GlassCylinderBar2DModelControl.LeftEdgeSideSurfaceBrushProperty, value); }
		}
		/// <summary>
		/// Same pattern for the middle edge, keyed by MiddleEdgeBaseBrushProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "MiddleEdgeBaseBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush MiddleEdgeBaseBrush
		{
			get { return GetValue<Brush>(GlassCylinderBar2DModelControl.MiddleEdgeBaseBrushProperty, typeof(GlassCylinderBar2DModelControl)); }
			set { SetValue(GlassCylinderBar2DModelControl.MiddleEdgeBaseBrushProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of MiddleEdgeBaseBrush.
		/// </summary>
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "MiddleEdgeBaseBrush")]
		[System.ComponentModel.Category("Brushes")]
		public MarkupExtension MiddleEdgeBaseBrush_Source
		{
			get { return GetSource_(GlassCylinderBar2DModelControl.MiddleEdgeBaseBrushProperty); }
			set { SetSource(GlassCylinderBar2DModelControl.MiddleEdgeBaseBrushProperty, value); }
		}
		/// <summary>
		/// Middle-edge side-surface brush, keyed by MiddleEdgeSideSurfaceBrushProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "MiddleEdgeSideSurfaceBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush MiddleEdgeSideSurfaceBrush
		{
			get { return GetValue<Brush>(GlassCylinderBar2DModelControl.MiddleEdgeSideSurfaceBrushProperty, typeof(GlassCylinderBar2DModelControl)); }
			set { SetValue(GlassCylinderBar2DModelControl.MiddleEdgeSideSurfaceBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "MiddleEdgeSideSurfaceBrush")]
		[System.ComponentModel.Category("Brushes")]
		public MarkupExtension MiddleEdgeSideSurfaceBrush_Source
		{
			get { return GetSource_(GlassCylinderBar2DModelControl.MiddleEdgeSideSurfaceBrushProperty); }
			set { SetSource(GlassCylinderBar2DModelControl.MiddleEdgeSideSurfaceBrushProperty, value); }
		}
		/// <summary>
		/// Right-edge base brush, following the same pattern as the left and middle edges.
		/// </summary>
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "RightEdgeBaseBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush RightEdgeBaseBrush
		{
			get { return GetValue<Brush>(GlassCylinderBar2DModelControl.RightEdgeBaseBrushProperty, typeof(GlassCylinderBar2DModelControl)); }
			set { SetValue(GlassCylinderBar2DModelControl.RightEdgeBaseBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "RightEdgeBaseBrush")]
		[System.ComponentModel.Category("Brushes")]
		public MarkupExtension RightEdgeBaseBrush_Source
		{
			get { return GetSource_(GlassCylinderBar2DModelControl.RightEdgeBaseBrushProperty); }
			set { SetSource(GlassCylinderBar2DModelControl.RightEdgeBaseBrushProperty, value); }
		}
		/// <summary>
		/// Right-edge side-surface brush, the last of the six brush keys.
		/// </summary>
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "RightEdgeSideSurfaceBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush RightEdgeSideSurfaceBrush
		{
			get { return GetValue<Brush>(GlassCylinderBar2DModelControl.RightEdgeSideSurfaceBrushProperty, typeof(GlassCylinderBar2DModelControl)); }
			set { SetValue(GlassCylinderBar2DModelControl.RightEdgeSideSurfaceBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "RightEdgeSideSurfaceBrush")]
		[System.ComponentModel.Category("Brushes")]
		public MarkupExtension RightEdgeSideSurfaceBrush_Source
		{
			get { return GetSource_(GlassCylinderBar2DModelControl.RightEdgeSideSurfaceBrushProperty); }
			set { SetSource(GlassCylinderBar2DModelControl.RightEdgeSideSurfaceBrushProperty, value); }
		}
	}
	/// <summary>
	/// Trigger counterpart of the glass cylinder style, repeating all six brushes with the same
	/// dependency property keys but no _Source members.
	/// </summary>
	public class GlassCylinderBar2DModelControlTriggerExtension : PredefinedBar2DModelControlTriggerExtension
	{
		/// <summary>
		/// Each of the six trigger properties below has the same getter and setter as the style
		/// property of the same name.
		/// </summary>
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "LeftEdgeBaseBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush LeftEdgeBaseBrush
		{
			get { return GetValue<Brush>(GlassCylinderBar2DModelControl.LeftEdgeBaseBrushProperty, typeof(GlassCylinderBar2DModelControl)); }
			set { SetValue(GlassCylinderBar2DModelControl.LeftEdgeBaseBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "LeftEdgeSideSurfaceBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush LeftEdgeSideSurfaceBrush
		{
			get { return GetValue<Brush>(GlassCylinderBar2DModelControl.LeftEdgeSideSurfaceBrushProperty, typeof(GlassCylinderBar2DModelControl)); }
			set { SetValue(GlassCylinderBar2DModelControl.LeftEdgeSideSurfaceBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "MiddleEdgeBaseBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush MiddleEdgeBaseBrush
		{
			get { return GetValue<Brush>(GlassCylinderBar2DModelControl.MiddleEdgeBaseBrushProperty, typeof(GlassCylinderBar2DModelControl)); }
			set { SetValue(GlassCylinderBar2DModelControl.MiddleEdgeBaseBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "MiddleEdgeSideSurfaceBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush MiddleEdgeSideSurfaceBrush
		{
			get { return GetValue<Brush>(GlassCylinderBar2DModelControl.MiddleEdgeSideSurfaceBrushProperty, typeof(GlassCylinderBar2DModelControl)); }
			set { SetValue(GlassCylinderBar2DModelControl.MiddleEdgeSideSurfaceBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "RightEdgeBaseBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush RightEdgeBaseBrush
		{
			get { return GetValue<Brush>(GlassCylinderBar2DModelControl.RightEdgeBaseBrushProperty, typeof(GlassCylinderBar2DModelControl)); }
			set { SetValue(GlassCylinderBar2DModelControl.RightEdgeBaseBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GlassCylinderBar2DModelControl), "RightEdgeSideSurfaceBrush")]
		[System.ComponentModel.Category("Brushes")]
		public Brush RightEdgeSideSurfaceBrush
		{
			get { return GetValue<Brush>(GlassCylinderBar2DModelControl.RightEdgeSideSurfaceBrushProperty, typeof(GlassCylinderBar2DModelControl)); }
			set { SetValue(GlassCylinderBar2DModelControl.RightEdgeSideSurfaceBrushProperty, value); }
		}
	}
}
