/*
 * Gives RichEditViewCommentsPresenter a typed style derived from the rich-edit element style,
 * overriding only the target type; the matching trigger extension derives from
 * RichEditElementTriggerExtension and adds no members.
 */
using System;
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
    public class RichEditViewCommentsPresenterStyle : RichEditElementStyle {
        /// <summary>
        /// Returning the presenter type here is the only difference from RichEditElementStyle;
        /// every setter this style offers is inherited.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(RichEditViewCommentsPresenter);
        }
    }
    public class RichEditViewCommentsPresenterTriggerExtension : RichEditElementTriggerExtension {
    }
}
