/*
 * Exposes InkCanvas dependency properties as ordinary typed CLR properties on a trigger extension
 * built on FrameworkElementTriggerExtension. Each getter passes a WPF dependency property
 * identifier together with typeof(InkCanvas) to the inherited GetValue<T>, and each setter passes
 * the same identifier and the new value to the inherited SetValue. The class holds no fields of
 * its own, so all state lives behind those inherited calls. The result is that InkCanvas values
 * can be named with compile-time types instead of string property paths.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using System.Windows.Ink;

namespace System.Windows.Controls.TypedStyles
{
	/// <summary>
	/// Unlike the Style classes in this document, this trigger extension has no *_Source
	/// companions, so each property here can only take a plain value, not a MarkupExtension.
	/// </summary>
	public class InkCanvasTriggerExtension : System.Windows.TypedStyles.FrameworkElementTriggerExtension
	{
		#region ========= DP Wrappers =========
		[ComponentModel.Category("Appearance")]
		[ComponentModel.Description(@"Gets or sets a ""System.Windows.Media.Brush"" . The brush is used to fill the border area surrounding a ""System.Windows.Controls.InkCanvas"" .  ")]
		public Brush Background
		{
			// The generic argument matches the dependency property's own type (Brush here), so the
			// caller gets a typed value back without a cast, while the setter needs only the
			// identifier.
			get { return GetValue<Brush>(InkCanvas.BackgroundProperty, typeof(InkCanvas)); }
			set { SetValue(InkCanvas.BackgroundProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the drawing attributes that are applied to new ink strokes made on the ""System.Windows.Controls.InkCanvas"" .  ")]
		public DrawingAttributes DefaultDrawingAttributes
		{
			get { return GetValue<DrawingAttributes>(InkCanvas.DefaultDrawingAttributesProperty, typeof(InkCanvas)); }
			set { SetValue(InkCanvas.DefaultDrawingAttributesProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the user editing mode used by an active pointing device.  ")]
		public InkCanvasEditingMode EditingMode
		{
			get { return GetValue<InkCanvasEditingMode>(InkCanvas.EditingModeProperty, typeof(InkCanvas)); }
			set { SetValue(InkCanvas.EditingModeProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the user editing mode if the stylus is inverted when it interacts with the ""System.Windows.Controls.InkCanvas"" .  ")]
		public InkCanvasEditingMode EditingModeInverted
		{
			get { return GetValue<InkCanvasEditingMode>(InkCanvas.EditingModeInvertedProperty, typeof(InkCanvas)); }
			set { SetValue(InkCanvas.EditingModeInvertedProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the collection of ink ""System.Windows.Ink.Stroke""  objects collected by the ""System.Windows.Controls.InkCanvas"" .  ")]
		public StrokeCollection Strokes
		{
			get { return GetValue<StrokeCollection>(InkCanvas.StrokesProperty, typeof(InkCanvas)); }
			set { SetValue(InkCanvas.StrokesProperty, value); }
		}
		/// <summary>
		/// Bottom, Left, Right and Top wrap InkCanvas attached properties, which in WPF position a
		/// child element inside its parent InkCanvas rather than sizing the canvas itself. WPF's
		/// default for each is double.NaN, meaning the edge is not set.
		/// </summary>
		[ComponentModel.Description(@"Gets or sets the distance between the bottom of an element and the bottom of its parent ""System.Windows.Controls.InkCanvas"" . ")]
		public double Bottom
		{
			get { return GetValue<double>(InkCanvas.BottomProperty, typeof(InkCanvas)); }
			set { SetValue(InkCanvas.BottomProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the distance between the left side of an element and the left side of its parent ""System.Windows.Controls.InkCanvas"" . ")]
		public double Left
		{
			get { return GetValue<double>(InkCanvas.LeftProperty, typeof(InkCanvas)); }
			set { SetValue(InkCanvas.LeftProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the distance between the right side of an element and the right side of its parent ""System.Windows.Controls.InkCanvas"" . ")]
		public double Right
		{
			get { return GetValue<double>(InkCanvas.RightProperty, typeof(InkCanvas)); }
			set { SetValue(InkCanvas.RightProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the distance between the top of an element and the top of its parent ""System.Windows.Controls.InkCanvas"" . ")]
		public double Top
		{
			get { return GetValue<double>(InkCanvas.TopProperty, typeof(InkCanvas)); }
			set { SetValue(InkCanvas.TopProperty, value); }
		}
		/// <summary>
		/// ActiveEditingMode is keyed by InkCanvas.ActiveEditingModeProperty, which reports the
		/// mode currently in effect. That can differ from EditingMode, for example when
		/// EditingModeInverted applies because the stylus is inverted.
		/// </summary>
		[ComponentModel.Description(@"Gets the current editing mode of the ""System.Windows.Controls.InkCanvas"" .  ")]
		public InkCanvasEditingMode ActiveEditingMode
		{
			get { return GetValue<InkCanvasEditingMode>(InkCanvas.ActiveEditingModeProperty, typeof(InkCanvas)); }
			set { SetValue(InkCanvas.ActiveEditingModeProperty, value); }
		}
		#endregion
	}
}
