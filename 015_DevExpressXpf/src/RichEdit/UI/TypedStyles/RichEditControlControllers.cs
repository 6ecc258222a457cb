/*
 * Typed style and trigger extension for RichEditSearchPanel, built on the SearchPanel typed
 * styles. Both add a RichEditControl accessor that forwards to
 * RichEditSearchPanel.RichEditControlProperty. Only the style also exposes its markup-extension
 * form.
 */
namespace DevExpress.Xpf.RichEdit.UI.TypedStyles {
    using System.Windows;
    using System.Windows.Controls;
    using System;
    using DevExpress.Xpf.Core.Native.TypedStyles;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Overrides the SearchPanelStyle target so this style reports RichEditSearchPanel.
	/// </summary>
	public class RichEditSearchPanelStyle : SearchPanelStyle {
		protected override Type GetTargetType() {
			return typeof(RichEditSearchPanel);
		}
        /// <summary>
        /// Unlike the comment-control counterpart, this accessor carries no hiding attributes, so
        /// it stays visible to designers.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RichEditSearchPanel), "RichEditControl")]
        public DevExpress.Xpf.RichEdit.RichEditControl RichEditControl { get { return GetValue<DevExpress.Xpf.RichEdit.RichEditControl>(RichEditSearchPanel.RichEditControlProperty, typeof(RichEditSearchPanel)); } set { SetValue(RichEditSearchPanel.RichEditControlProperty, value); } }

		/// <summary>
		/// Shares RichEditControlProperty with the typed member above, through GetSource_ and
		/// SetSource.
		/// </summary>
		[DXTypedStyleDescription(typeof(RichEditSearchPanel), "RichEditControl")]
		public MarkupExtension RichEditControl_Source { get { return GetSource_(RichEditSearchPanel.RichEditControlProperty); } set { SetSource(RichEditSearchPanel.RichEditControlProperty, value); } }
	}
    /// <summary>
    /// Adds only the typed RichEditControl member; no RichEditControl_Source is declared here.
    /// </summary>
    public class RichEditSearchPanelTriggerExtension : SearchPanelTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RichEditSearchPanel), "RichEditControl")]
        public DevExpress.Xpf.RichEdit.RichEditControl RichEditControl { get { return GetValue<DevExpress.Xpf.RichEdit.RichEditControl>(RichEditSearchPanel.RichEditControlProperty, typeof(RichEditSearchPanel)); } set { SetValue(RichEditSearchPanel.RichEditControlProperty, value); } }
    }
}
