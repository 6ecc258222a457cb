/*
 * Defines a typed style for InkPresenter on top of DecoratorStyle. It reports InkPresenter as its
 * target type and adds two ways to supply the strokes shown: a direct StrokeCollection value, or a
 * MarkupExtension slot. Both are keyed by the same InkPresenter.StrokesProperty identifier.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.Ink;

namespace System.Windows.Controls.TypedStyles
{
	public class InkPresenterStyle : DecoratorStyle
	{
		#region =========   Overrides   =========
		/// <summary>
		/// Overrides the base's target type with InkPresenter, so the inherited Decorator wrappers
		/// and the members below describe an InkPresenter.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(InkPresenter);
		}
		#endregion
		#region ========= DP Wrappers =========
		[ComponentModel.Description(@"Gets and sets the strokes that the ""System.Windows.Controls.InkPresenter""  displays. ")]
		public StrokeCollection Strokes
		{
			get { return GetValue<StrokeCollection>(InkPresenter.StrokesProperty, typeof(InkPresenter)); }
			set { SetValue(InkPresenter.StrokesProperty, value); }
		}
		/// <summary>
		/// Strokes_Source shares StrokesProperty with Strokes, so it is a second route to the same
		/// property, taking a MarkupExtension such as a Binding through GetSource_ and SetSource
		/// instead of a literal collection.
		/// </summary>
		[ComponentModel.Description(@"Gets and sets the strokes that the ""System.Windows.Controls.InkPresenter""  displays. ")]
		public MarkupExtension Strokes_Source
		{
			get { return GetSource_(InkPresenter.StrokesProperty); }
			set { SetSource(InkPresenter.StrokesProperty, value); }
		}
		#endregion
	}
}
