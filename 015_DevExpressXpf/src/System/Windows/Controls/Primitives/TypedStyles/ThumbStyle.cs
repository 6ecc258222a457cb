/*
 * Typed style describing Thumb: it reports Thumb as the target and exposes the three drag routed
 * events as ordinary C# events. Each event's add accessor passes the Thumb routed event key and
 * the handler to AddHandler, and the remove accessor passes the same pair to RemoveHandler. No
 * backing delegate field is kept in this class, so subscriptions live wherever those calls put
 * them.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
namespace System.Windows.Controls.Primitives.TypedStyles {
	public class ThumbStyle : ControlStyle {
		/// <summary>
		/// Subclasses such as AccordionSplitterStyle override this again to point at their own
		/// control type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(Thumb);
		}
		[System.ComponentModel.Description("Occurs when the \"System.Windows.Controls.Primitives.Thumb\"  control loses mouse capture.")]
		[System.ComponentModel.Category("Behavior")]
		public event DragCompletedEventHandler DragCompleted { add { AddHandler(Thumb.DragCompletedEvent, value); } remove { RemoveHandler(Thumb.DragCompletedEvent, value); } }
		[System.ComponentModel.Description("Occurs one or more times as the mouse changes position when a \"System.Windows.Controls.Primitives.Thumb\"  control has logical focus and mouse capture. ")]
		[System.ComponentModel.Category("Behavior")]
		public event DragDeltaEventHandler DragDelta { add { AddHandler(Thumb.DragDeltaEvent, value); } remove { RemoveHandler(Thumb.DragDeltaEvent, value); } }
		[System.ComponentModel.Category("Behavior")]
		[System.ComponentModel.Description("Occurs when a \"System.Windows.Controls.Primitives.Thumb\"  control receives logical focus and mouse capture.")]
		public event DragStartedEventHandler DragStarted { add { AddHandler(Thumb.DragStartedEvent, value); } remove { RemoveHandler(Thumb.DragStartedEvent, value); } }
	}
}
