/*
 * Adds trigger-side typed access to two RichEditViewPageContentControl dependency properties,
 * CommentsVisibility and CommentsWidth, on top of ContentControlTriggerExtension. Each getter
 * calls GetValue with the property and RichEditViewPageContentControl as owner type, and each
 * setter forwards the value to SetValue.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using System.Windows.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.XtraRichEdit;
using DevExpress.XtraRichEdit.Drawing;
using DevExpress.Xpf.RichEdit.Controls;
using DevExpress.Xpf.RichEdit.Controls.Internal;
using DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles;
using DevExpress.Xpf.RichEdit;
using DevExpress.XtraRichEdit.Drawing.TypedStyles;
using DevExpress.Xpf.Printing;
using DevExpress.Xpf.Printing.Editors;
using DevExpress.Xpf.RichEdit.Commands;
using DevExpress.Xpf.RichEdit.Printing.TypedStyles;
using DevExpress.Xpf.RichEdit.TypedStyles;

namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles {
    public class RichEditViewPageContentControlTriggerExtension : ContentControlTriggerExtension {
        /// <summary>
        /// CommentsVisibility is hidden from IntelliSense and property grids; CommentsWidth below
        /// carries no such attributes and stays visible in both.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPageContentControl), "CommentsVisibility")]
        public System.Windows.Visibility CommentsVisibility {
            get { return GetValue<System.Windows.Visibility>(RichEditViewPageContentControl.CommentsVisibilityProperty, typeof(RichEditViewPageContentControl)); }
            set { SetValue(RichEditViewPageContentControl.CommentsVisibilityProperty, value); }
        }

        /// <summary>
        /// The width is passed to SetValue as given, with no check for negative or NaN values in
        /// this wrapper.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditViewPageContentControl), "CommentsWidth")]
        public double CommentsWidth {
            get { return GetValue<double>(RichEditViewPageContentControl.CommentsWidthProperty, typeof(RichEditViewPageContentControl)); }
            set { SetValue(RichEditViewPageContentControl.CommentsWidthProperty, value); }
        }
    }
}
