/*
 * Typed style for the chart Annotation element, placed below ChartNotificationElementStyle,
 * ChartElementStyle and ChartElementBaseStyle. It exposes thirteen Annotation dependency
 * properties, each twice. The typed property reads through GetValue<T> with the property key and
 * typeof(Annotation), and writes through SetValue. The matching _Source property of type
 * MarkupExtension routes through GetSource_ and SetSource for the same key. The class holds no
 * fields; every accessor delegates to those inherited methods, keyed by Annotation's static
 * property fields. Category attributes sort the members into Behavior, Appearance and Navigation
 * groups for property grids.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class AnnotationStyle : ChartNotificationElementStyle
	{
		/// <summary>
		/// Annotation is the type that owns every property key used below, so the target type and
		/// the keys agree.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(Annotation);
		}
		
		
		
		
		
		
		/// <summary>
		/// Anchor point as an AnnotationAnchorPoint. Like every getter here, it passes
		/// typeof(Annotation) together with the key.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"AnchorPoint"),
			Category("Behavior")
		]
		public AnnotationAnchorPoint AnchorPoint
		{
			get
			{
				return GetValue<AnnotationAnchorPoint>(Annotation.AnchorPointProperty, typeof(Annotation));
			}
			set
			{
				SetValue(Annotation.AnchorPointProperty, value);
			}
		}
		
		/// <summary>
		/// MarkupExtension form of AnchorPoint. It shares AnchorPointProperty with the typed
		/// setter, so both address one Annotation property. Its attributes are listed in a
		/// different order, which has no effect.
		/// </summary>
		[
		Category("Behavior"),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"AnchorPoint")
		]
		public MarkupExtension AnchorPoint_Source
		{
			get { return GetSource_(Annotation.AnchorPointProperty); }
			set { SetSource(Annotation.AnchorPointProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// Angle is a double that is forwarded to SetValue as is; this class does no range check or
		/// clamping.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"Angle"),
			Category("Behavior")
		]
		public double Angle
		{
			get
			{
				return GetValue<double>(Annotation.AngleProperty, typeof(Annotation));
			}
			set
			{
				SetValue(Annotation.AngleProperty, value);
			}
		}
		
		[
		Category("Behavior"),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"Angle")
		]
		public MarkupExtension Angle_Source
		{
			get { return GetSource_(Annotation.AngleProperty); }
			set { SetSource(Annotation.AngleProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// Border appearance as a LineStyle object, grouped under Appearance rather than Behavior.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"BorderStyle"),
			Category("Appearance")
		]
		public LineStyle BorderStyle
		{
			get
			{
				return GetValue<LineStyle>(Annotation.BorderStyleProperty, typeof(Annotation));
			}
			set
			{
				SetValue(Annotation.BorderStyleProperty, value);
			}
		}
		
		[
		Category("Appearance"),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"BorderStyle")
		]
		public MarkupExtension BorderStyle_Source
		{
			get { return GetSource_(Annotation.BorderStyleProperty); }
			set { SetSource(Annotation.BorderStyleProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// Content is typed object, so GetValue&lt;object&gt; needs no conversion. The setter
		/// accepts any object, null included, and forwards it unchanged.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"Content"),
			Category("Behavior")
		]
		public object Content
		{
			get
			{
				return GetValue<object>(Annotation.ContentProperty, typeof(Annotation));
			}
			set
			{
				SetValue(Annotation.ContentProperty, value);
			}
		}
		
		[
		Category("Behavior"),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"Content")
		]
		public MarkupExtension Content_Source
		{
			get { return GetSource_(Annotation.ContentProperty); }
			set { SetSource(Annotation.ContentProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// DataTemplate for the annotation's content, stored under ContentTemplateProperty, which
		/// is separate from ContentProperty.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"ContentTemplate"),
			Category("Behavior")
		]
		public DataTemplate ContentTemplate
		{
			get
			{
				return GetValue<DataTemplate>(Annotation.ContentTemplateProperty, typeof(Annotation));
			}
			set
			{
				SetValue(Annotation.ContentTemplateProperty, value);
			}
		}
		
		[
		Category("Behavior"),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"ContentTemplate")
		]
		public MarkupExtension ContentTemplate_Source
		{
			get { return GetSource_(Annotation.ContentTemplateProperty); }
			set { SetSource(Annotation.ContentTemplateProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// Boolean flag. GetValue&lt;bool&gt; returns a value type, so the getter never yields
		/// null.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"LabelMode"),
			Category("Behavior")
		]
		public bool LabelMode
		{
			get
			{
				return GetValue<bool>(Annotation.LabelModeProperty, typeof(Annotation));
			}
			set
			{
				SetValue(Annotation.LabelModeProperty, value);
			}
		}
		
		[
		Category("Behavior"),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"LabelMode")
		]
		public MarkupExtension LabelMode_Source
		{
			get { return GetSource_(Annotation.LabelModeProperty); }
			set { SetSource(Annotation.LabelModeProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// Thickness is a struct, so the getter hands back a copy. Changing its sides has no effect
		/// until the result is assigned back through the setter.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"Margin"),
			Category("Appearance")
		]
		public Thickness Margin
		{
			get
			{
				return GetValue<Thickness>(Annotation.MarginProperty, typeof(Annotation));
			}
			set
			{
				SetValue(Annotation.MarginProperty, value);
			}
		}
		
		[
		Category("Appearance"),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"Margin")
		]
		public MarkupExtension Margin_Source
		{
			get { return GetSource_(Annotation.MarginProperty); }
			set { SetSource(Annotation.MarginProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// First of four Navigation booleans: RuntimeAnchoring, RuntimeMoving, RuntimeResizing and
		/// RuntimeRotation. They share one pattern and differ only in the Annotation property key.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"RuntimeAnchoring"),
			Category("Navigation")
		]
		public bool RuntimeAnchoring
		{
			get
			{
				return GetValue<bool>(Annotation.RuntimeAnchoringProperty, typeof(Annotation));
			}
			set
			{
				SetValue(Annotation.RuntimeAnchoringProperty, value);
			}
		}
		
		[
		Category("Navigation"),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"RuntimeAnchoring")
		]
		public MarkupExtension RuntimeAnchoring_Source
		{
			get { return GetSource_(Annotation.RuntimeAnchoringProperty); }
			set { SetSource(Annotation.RuntimeAnchoringProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// Moving flag. Its _Source partner below uses the same RuntimeMovingProperty key.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"RuntimeMoving"),
			Category("Navigation")
		]
		public bool RuntimeMoving
		{
			get
			{
				return GetValue<bool>(Annotation.RuntimeMovingProperty, typeof(Annotation));
			}
			set
			{
				SetValue(Annotation.RuntimeMovingProperty, value);
			}
		}
		
		[
		Category("Navigation"),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"RuntimeMoving")
		]
		public MarkupExtension RuntimeMoving_Source
		{
			get { return GetSource_(Annotation.RuntimeMovingProperty); }
			set { SetSource(Annotation.RuntimeMovingProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// Resizing flag, keyed on RuntimeResizingProperty in both its typed form and its _Source
		/// form.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"RuntimeResizing"),
			Category("Navigation")
		]
		public bool RuntimeResizing
		{
			get
			{
				return GetValue<bool>(Annotation.RuntimeResizingProperty, typeof(Annotation));
			}
			set
			{
				SetValue(Annotation.RuntimeResizingProperty, value);
			}
		}
		
		[
		Category("Navigation"),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"RuntimeResizing")
		]
		public MarkupExtension RuntimeResizing_Source
		{
			get { return GetSource_(Annotation.RuntimeResizingProperty); }
			set { SetSource(Annotation.RuntimeResizingProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// Rotation flag, the last of the Navigation group.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"RuntimeRotation"),
			Category("Navigation")
		]
		public bool RuntimeRotation
		{
			get
			{
				return GetValue<bool>(Annotation.RuntimeRotationProperty, typeof(Annotation));
			}
			set
			{
				SetValue(Annotation.RuntimeRotationProperty, value);
			}
		}
		
		[
		Category("Navigation"),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"RuntimeRotation")
		]
		public MarkupExtension RuntimeRotation_Source
		{
			get { return GetSource_(Annotation.RuntimeRotationProperty); }
			set { SetSource(Annotation.RuntimeRotationProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// Shape position as an AnnotationShapePosition enum value, grouped under Behavior. C# lets
		/// any underlying integer be cast to it, and this class forwards such values unchanged.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"ShapePosition"),
			Category("Behavior")
		]
		public AnnotationShapePosition ShapePosition
		{
			get
			{
				return GetValue<AnnotationShapePosition>(Annotation.ShapePositionProperty, typeof(Annotation));
			}
			set
			{
				SetValue(Annotation.ShapePositionProperty, value);
			}
		}
		
		[
		Category("Behavior"),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"ShapePosition")
		]
		public MarkupExtension ShapePosition_Source
		{
			get { return GetSource_(Annotation.ShapePositionProperty); }
			set { SetSource(Annotation.ShapePositionProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// Visible flag, the last value/source pair. When adding a pair, keep the key, owner type
		/// and Category identical on both members.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"Visible"),
			Category("Behavior")
		]
		public bool Visible
		{
			get
			{
				return GetValue<bool>(Annotation.VisibleProperty, typeof(Annotation));
			}
			set
			{
				SetValue(Annotation.VisibleProperty, value);
			}
		}
		
		[
		Category("Behavior"),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Annotation),"Visible")
		]
		public MarkupExtension Visible_Source
		{
			get { return GetSource_(Annotation.VisibleProperty); }
			set { SetSource(Annotation.VisibleProperty, value); }
		}
	}
}
