/*
 * Gives trigger markup typed Double members for the Canvas attached properties Bottom, Left, Right
 * and Top. Each one is forwarded through GetValue with typeof(Canvas) and through SetValue.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.ComponentModel;
namespace System.Windows.Controls.TypedStyles {
	/// <summary>
	/// Extends PanelTriggerExtension and is the base of AnimationElementBaseTriggerExtension. There
	/// are no _Source members here.
	/// </summary>
	public class CanvasTriggerExtension : PanelTriggerExtension {
		[Description("Gets or sets a value that represents the distance between the bottom of an element and the bottom of its parent \"System.Windows.Controls.Canvas\" .")]
		public Double Bottom {
			// A Bottom value only takes effect in a Canvas when Top is unset, because Canvas
			// prefers Top.
			get { return GetValue<Double>(Canvas.BottomProperty, typeof(Canvas)); }
			set { SetValue(Canvas.BottomProperty, value); }
		}
		[Description("Gets or sets a value that represents the distance between the left side of an element and the left side of its parent \"System.Windows.Controls.Canvas\" . ")]
		public Double Left {
			get { return GetValue<Double>(Canvas.LeftProperty, typeof(Canvas)); }
			set { SetValue(Canvas.LeftProperty, value); }
		}
		[Description("Gets or sets a value that represents the distance between the right side of an element and the right side of its parent \"System.Windows.Controls.Canvas\" . ")]
		public Double Right {
			get { return GetValue<Double>(Canvas.RightProperty, typeof(Canvas)); }
			set { SetValue(Canvas.RightProperty, value); }
		}
		[Description("Gets or sets a value that represents the distance between the top of an element and the top of its parent \"System.Windows.Controls.Canvas\" . ")]
		public Double Top {
			// Top is a Double like the others, and NaN is the WPF unset default for these Canvas
			// offsets.
			get { return GetValue<Double>(Canvas.TopProperty, typeof(Canvas)); }
			set { SetValue(Canvas.TopProperty, value); }
		}
	}
}
