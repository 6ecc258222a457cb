/*
 * Trigger-side mirror of AnnotationStyle for the Annotation element, deriving from
 * ChartNotificationElementTriggerExtension. It lists the same thirteen Annotation properties with
 * the same keys, owner type and categories, but only in typed form; there are no MarkupExtension
 * _Source members. Every getter calls GetValue<T> with the property key and typeof(Annotation),
 * and every setter passes its value straight to SetValue. Keeping this class in step with
 * AnnotationStyle means adding or removing members in both.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class AnnotationTriggerExtension : ChartNotificationElementTriggerExtension
	{
		
		
		
		
		/// <summary>
		/// Typed only. Unlike in AnnotationStyle, there is no AnchorPoint_Source here.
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
		/// Angle is a double forwarded to SetValue without clamping or checks in this class.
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
		
		
		
		
		
		/// <summary>
		/// LineStyle is a reference type, so a null border style is forwarded to SetValue as is.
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
		
		
		
		
		
		/// <summary>
		/// Content is typed object, so any value, null included, is forwarded by the setter.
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
		
		
		
		
		
		/// <summary>
		/// Template for the content, keyed on ContentTemplateProperty rather than ContentProperty.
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
		
		
		
		
		
		/// <summary>
		/// Boolean flag; GetValue&lt;bool&gt; yields a value type, never null.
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
		
		
		
		
		
		/// <summary>
		/// Thickness is a struct, so the getter's result is a copy of the stored margin.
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
		
		
		
		
		
		/// <summary>
		/// The four Navigation booleans that follow share one shape and differ only in the
		/// Annotation property key.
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
		
		
		
		
		
		/// <summary>
		/// Enum-typed shape position; any AnnotationShapePosition value, including one cast from an
		/// undefined integer, is forwarded unchanged.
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
		
		
		
		
		
		/// <summary>
		/// Last member. Its key, owner type and Category match its twin in AnnotationStyle.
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
	}
}
