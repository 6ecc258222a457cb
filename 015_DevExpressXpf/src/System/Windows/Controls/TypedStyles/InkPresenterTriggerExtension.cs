/*
 * Adds the InkPresenter Strokes property to the Decorator trigger extension. The getter reads it
 * through GetValue<StrokeCollection> with typeof(InkPresenter), and the setter writes it through
 * SetValue, using the same identifier as InkPresenterStyle.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Ink;

namespace System.Windows.Controls.TypedStyles
{
	public class InkPresenterTriggerExtension : DecoratorTriggerExtension
	{
		#region ========= DP Wrappers =========
		[ComponentModel.Description(@"Gets and sets the strokes that the ""System.Windows.Controls.InkPresenter""  displays. ")]
		public StrokeCollection Strokes
		{
			get { return GetValue<StrokeCollection>(InkPresenter.StrokesProperty, typeof(InkPresenter)); }
			set { SetValue(InkPresenter.StrokesProperty, value); }
		}
		#endregion
	}
}
