/*
 * Adds DocumentPanel dependency properties on top of the LayoutPanel typed style and trigger, so a
 * DocumentPanel style or trigger carries every LayoutPanel member plus these six. Each style
 * property is a pair: a typed value forwarded to GetValue and SetValue, and a _Source twin that
 * passes a MarkupExtension to SetSource for the same dependency property. The trigger class
 * repeats only the typed values.
 */
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.Docking;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.ComponentModel;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles
{
	public class DocumentPanelStyle : LayoutPanelStyle
	{
		/// <summary>
		/// Replaces the LayoutPanel target returned by LayoutPanelStyle, so styles built from this
		/// class report DocumentPanel instead.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(DocumentPanel);
		}
		/// <summary>
		/// EditorBrowsable Advanced hides this member from the default completion lists of editors
		/// that honour the attribute; get and set go straight to the DocumentPanel dependency
		/// property.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Advanced), DXTypedStyleDescription(typeof(DocumentPanel), "EnableMouseHoverWhenInactive")]
		public bool EnableMouseHoverWhenInactive
		{
			get
			{
				return GetValue<bool>(DocumentPanel.EnableMouseHoverWhenInactiveProperty, typeof(DocumentPanel));
			}
			set
			{
				SetValue(DocumentPanel.EnableMouseHoverWhenInactiveProperty, value);
			}
		}
		/// <summary>
		/// Takes a MarkupExtension, such as a Binding or a resource reference, for the same
		/// property; the setter hands it to SetSource rather than SetValue, and the getter reads
		/// through GetSource_.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Advanced), DXTypedStyleDescription(typeof(DocumentPanel), "EnableMouseHoverWhenInactive")]
		public MarkupExtension EnableMouseHoverWhenInactive_Source
		{
			get
			{
				return GetSource_(DocumentPanel.EnableMouseHoverWhenInactiveProperty);
			}
			set
			{
				SetSource(DocumentPanel.EnableMouseHoverWhenInactiveProperty, value);
			}
		}
		/// <summary>
		/// Point-typed; the getter passes DocumentPanel as the owner type next to the property, as
		/// every getter in this file does.
		/// </summary>
		[DXTypedStyleDescription(typeof(DocumentPanel), "MDILocation")]
		public Point MDILocation
		{
			get
			{
				return GetValue<Point>(DocumentPanel.MDILocationProperty, typeof(DocumentPanel));
			}
			set
			{
				SetValue(DocumentPanel.MDILocationProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(DocumentPanel), "MDILocation")]
		public MarkupExtension MDILocation_Source
		{
			get
			{
				return GetSource_(DocumentPanel.MDILocationProperty);
			}
			set
			{
				SetSource(DocumentPanel.MDILocationProperty, value);
			}
		}
		/// <summary>
		/// The property and its type share the name MDIMergeStyle; C# resolves the bare name to the
		/// property and the generic argument of GetValue to the type.
		/// </summary>
		[DXTypedStyleDescription(typeof(DocumentPanel), "MDIMergeStyle")]
		public MDIMergeStyle MDIMergeStyle
		{
			get
			{
				return GetValue<MDIMergeStyle>(DocumentPanel.MDIMergeStyleProperty, typeof(DocumentPanel));
			}
			set
			{
				SetValue(DocumentPanel.MDIMergeStyleProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(DocumentPanel), "MDIMergeStyle")]
		public MarkupExtension MDIMergeStyle_Source
		{
			get
			{
				return GetSource_(DocumentPanel.MDIMergeStyleProperty);
			}
			set
			{
				SetSource(DocumentPanel.MDIMergeStyleProperty, value);
			}
		}
		/// <summary>
		/// Size-typed; no field backs it here, so every read and write goes through the MDISize
		/// dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(DocumentPanel), "MDISize")]
		public Size MDISize
		{
			get
			{
				return GetValue<Size>(DocumentPanel.MDISizeProperty, typeof(DocumentPanel));
			}
			set
			{
				SetValue(DocumentPanel.MDISizeProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(DocumentPanel), "MDISize")]
		public MarkupExtension MDISize_Source
		{
			get
			{
				return GetSource_(DocumentPanel.MDISizeProperty);
			}
			set
			{
				SetSource(DocumentPanel.MDISizeProperty, value);
			}
		}
		/// <summary>
		/// Named like its type, relying on the same name rule as MDIMergeStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(DocumentPanel), "MDIState")]
		public MDIState MDIState
		{
			get
			{
				return GetValue<MDIState>(DocumentPanel.MDIStateProperty, typeof(DocumentPanel));
			}
			set
			{
				SetValue(DocumentPanel.MDIStateProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(DocumentPanel), "MDIState")]
		public MarkupExtension MDIState_Source
		{
			get
			{
				return GetSource_(DocumentPanel.MDIStateProperty);
			}
			set
			{
				SetSource(DocumentPanel.MDIStateProperty, value);
			}
		}
		/// <summary>
		/// Rect-typed; together with its _Source twin below it closes the style half of the file.
		/// </summary>
		[DXTypedStyleDescription(typeof(DocumentPanel), "RestoreBounds")]
		public Rect RestoreBounds
		{
			get
			{
				return GetValue<Rect>(DocumentPanel.RestoreBoundsProperty, typeof(DocumentPanel));
			}
			set
			{
				SetValue(DocumentPanel.RestoreBoundsProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(DocumentPanel), "RestoreBounds")]
		public MarkupExtension RestoreBounds_Source
		{
			get
			{
				return GetSource_(DocumentPanel.RestoreBoundsProperty);
			}
			set
			{
				SetSource(DocumentPanel.RestoreBoundsProperty, value);
			}
		}
	}
	/// <summary>
	/// Derives from LayoutPanelTriggerExtension, so every LayoutPanel trigger member is available
	/// too; the six DocumentPanel values follow, with no _Source members.
	/// </summary>
	public class DocumentPanelTriggerExtension : LayoutPanelTriggerExtension
	{
		/// <summary>
		/// Keeps the Advanced EditorBrowsable marking of the style version, so both sides show up
		/// alike in editors.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Advanced), DXTypedStyleDescription(typeof(DocumentPanel), "EnableMouseHoverWhenInactive")]
		public bool EnableMouseHoverWhenInactive
		{
			get
			{
				return GetValue<bool>(DocumentPanel.EnableMouseHoverWhenInactiveProperty, typeof(DocumentPanel));
			}
			set
			{
				SetValue(DocumentPanel.EnableMouseHoverWhenInactiveProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(DocumentPanel), "MDILocation")]
		public Point MDILocation
		{
			get
			{
				return GetValue<Point>(DocumentPanel.MDILocationProperty, typeof(DocumentPanel));
			}
			set
			{
				SetValue(DocumentPanel.MDILocationProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(DocumentPanel), "MDIMergeStyle")]
		public MDIMergeStyle MDIMergeStyle
		{
			get
			{
				return GetValue<MDIMergeStyle>(DocumentPanel.MDIMergeStyleProperty, typeof(DocumentPanel));
			}
			set
			{
				SetValue(DocumentPanel.MDIMergeStyleProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(DocumentPanel), "MDISize")]
		public Size MDISize
		{
			get
			{
				return GetValue<Size>(DocumentPanel.MDISizeProperty, typeof(DocumentPanel));
			}
			set
			{
				SetValue(DocumentPanel.MDISizeProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(DocumentPanel), "MDIState")]
		public MDIState MDIState
		{
			get
			{
				return GetValue<MDIState>(DocumentPanel.MDIStateProperty, typeof(DocumentPanel));
			}
			set
			{
				SetValue(DocumentPanel.MDIStateProperty, value);
			}
		}
		/// <summary>
		/// The style and trigger classes list the same six properties in the same order.
		/// </summary>
		[DXTypedStyleDescription(typeof(DocumentPanel), "RestoreBounds")]
		public Rect RestoreBounds
		{
			get
			{
				return GetValue<Rect>(DocumentPanel.RestoreBoundsProperty, typeof(DocumentPanel));
			}
			set
			{
				SetValue(DocumentPanel.RestoreBoundsProperty, value);
			}
		}
	}
}
