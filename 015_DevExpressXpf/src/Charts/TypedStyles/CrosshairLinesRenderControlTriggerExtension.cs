/*
 * Trigger wrapper for CrosshairLinesRenderControl that exposes its LineItems collection as one
 * typed property, read and written through GetValue and SetValue with LineItemsProperty.
 */
using System.Collections.ObjectModel;
using System.Windows;
using System.Windows.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	#region
	public class CrosshairLinesRenderControlTriggerExtension : FrameworkElementTriggerExtension {
		/// <summary>
		/// The full attribute name DXTypedStyleDescriptionAttribute is the same attribute that
		/// other files write as DXTypedStyleDescription.
		/// </summary>
		[DXTypedStyleDescriptionAttribute(typeof(CrosshairLinesRenderControl), "LineItems")]
		public ObservableCollection<CrosshairLinePresentationData> LineItems { get { return GetValue<ObservableCollection<CrosshairLinePresentationData>>(CrosshairLinesRenderControl.LineItemsProperty, typeof(CrosshairLinesRenderControl)); } set { SetValue(CrosshairLinesRenderControl.LineItemsProperty, value); } }
	}
	#endregion
}
