/*
 * Describes a style aimed at the WPF Canvas. It exposes the four Canvas attached properties
 * Bottom, Left, Right and Top as typed Double members with MarkupExtension _Source twins. Value
 * members go through GetValue and SetValue, and source members go through GetSource_ and
 * SetSource, keyed by Canvas.BottomProperty and its siblings. AnimationElementBaseStyle derives
 * from this class, so animation element styles carry these positions too.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.ComponentModel;
using DevExpress.Xpf.Editors.TypedStyles;
namespace System.Windows.Controls.TypedStyles {
	/// <summary>
	/// Derives from PanelStyle, whose members sit beside the four positions here.
	/// </summary>
	public class CanvasStyle : PanelStyle {
		protected override Type GetTargetType() { return typeof(Canvas); }
		[Description("Gets or sets a value that represents the distance between the bottom of an element and the bottom of its parent \"System.Windows.Controls.Canvas\" .")]
		public Double Bottom {
			// Canvas offsets default to NaN in WPF, which means unset. When both Top and Bottom
			// are set, Canvas places the element by Top and ignores Bottom.
			get { return GetValue<Double>(Canvas.BottomProperty, typeof(Canvas)); }
			set { SetValue(Canvas.BottomProperty, value); }
		}
		[Description("Gets or sets a value that represents the distance between the bottom of an element and the bottom of its parent \"System.Windows.Controls.Canvas\" .")]
		public MarkupExtension Bottom_Source {
			// Holds a markup extension in place of a Double and shares BottomProperty with Bottom.
			get { return GetSource_(Canvas.BottomProperty); }
			set { SetSource(Canvas.BottomProperty, value); }
		}
		[Description("Gets or sets a value that represents the distance between the left side of an element and the left side of its parent \"System.Windows.Controls.Canvas\" . ")]
		public Double Left {
			// The same precedence applies horizontally: with Left = 10 and Right = 20 both set,
			// Canvas positions the element by Left = 10.
			get { return GetValue<Double>(Canvas.LeftProperty, typeof(Canvas)); }
			set { SetValue(Canvas.LeftProperty, value); }
		}
		[Description("Gets or sets a value that represents the distance between the left side of an element and the left side of its parent \"System.Windows.Controls.Canvas\" . ")]
		public MarkupExtension Left_Source {
			get { return GetSource_(Canvas.LeftProperty); }
			set { SetSource(Canvas.LeftProperty, value); }
		}
		[Description("Gets or sets a value that represents the distance between the right side of an element and the right side of its parent \"System.Windows.Controls.Canvas\" . ")]
		public Double Right {
			get { return GetValue<Double>(Canvas.RightProperty, typeof(Canvas)); }
			set { SetValue(Canvas.RightProperty, value); }
		}
		[Description("Gets or sets a value that represents the distance between the right side of an element and the right side of its parent \"System.Windows.Controls.Canvas\" . ")]
		public MarkupExtension Right_Source {
			get { return GetSource_(Canvas.RightProperty); }
			set { SetSource(Canvas.RightProperty, value); }
		}
		[Description("Gets or sets a value that represents the distance between the top of an element and the top of its parent \"System.Windows.Controls.Canvas\" . ")]
		public Double Top {
			get { return GetValue<Double>(Canvas.TopProperty, typeof(Canvas)); }
			set { SetValue(Canvas.TopProperty, value); }
		}
		[Description("Gets or sets a value that represents the distance between the top of an element and the top of its parent \"System.Windows.Controls.Canvas\" . ")]
		public MarkupExtension Top_Source {
			get { return GetSource_(Canvas.TopProperty); }
			set { SetSource(Canvas.TopProperty, value); }
		}
	}
}
