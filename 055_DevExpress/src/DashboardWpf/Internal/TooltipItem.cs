/*
 * Holds one tooltip line as its text and a font weight, which defaults to normal when omitted.
 */
using System.Windows;
namespace DevExpress.DashboardWpf.Internal {
	public class TooltipItem {
		public TooltipItem(string text) : this(text, FontWeights.Normal) { }
		public TooltipItem(string text, FontWeight fontWeight) {
			Text = text;
			FontWeight = fontWeight;
		}
		public virtual string Text { get; set; }
		public virtual FontWeight FontWeight { get; set; }
	}
}
