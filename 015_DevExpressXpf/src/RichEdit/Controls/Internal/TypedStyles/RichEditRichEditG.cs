/*
 * Wraps RichEditViewPage's comment layout properties, CommentsHeight, CommentsLeft, CommentsTop,
 * CommentsWidth and CommentsVisibility, as typed style and trigger members. Each getter asks
 * GetValue for the RichEditViewPage dependency property with RichEditViewPage as owner type, and
 * each setter hands the value to SetValue, so nothing is held in fields of these classes. The
 * style pairs every property with a _Source member that stores a MarkupExtension through SetSource
 * and reads it back through GetSource_, while the trigger extension exposes literal values only.
 * DraftViewPageStyle and SimpleViewPageStyle derive from this style and inherit all of these
 * members.
 */
using System;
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
    public class RichEditViewPageStyle : RichEditElementStyle {
        /// <summary>
        /// Derived page styles override this again to name their own page type while still exposing
        /// the Comments members declared below.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(RichEditViewPage);
        }
        #region EditorBrowsable
        /// <summary>
        /// EditorBrowsable Never together with Browsable(false) keeps this member out of
        /// IntelliSense and property grids, yet it can still be set from code or markup; the same
        /// pair of attributes is on every member of both classes here.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsHeight")]
        public double CommentsHeight { 
            // The wrapper applies no range check, so a negative or NaN height is passed to
            // SetValue exactly as given; the same holds for CommentsLeft, CommentsTop and
            // CommentsWidth.
            get { return GetValue<double>(RichEditViewPage.CommentsHeightProperty, typeof(RichEditViewPage)); }
            set { SetValue(RichEditViewPage.CommentsHeightProperty, value); }
        }
        /// <summary>
        /// Addresses the same CommentsHeightProperty as CommentsHeight, but with a MarkupExtension,
        /// so a style can supply the height from markup instead of a constant.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsHeight")]
        public MarkupExtension CommentsHeight_Source { 
            get { return GetSource_(RichEditViewPage.CommentsHeightProperty); }
            set { SetSource(RichEditViewPage.CommentsHeightProperty, value); }
        }
        /// <summary>
        /// CommentsLeft and CommentsTop give the position of the comments area, and CommentsWidth
        /// and CommentsHeight its size, all as doubles on RichEditViewPage.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsLeft")]
        public double CommentsLeft { 
            get { return GetValue<double>(RichEditViewPage.CommentsLeftProperty, typeof(RichEditViewPage)); }
            set { SetValue(RichEditViewPage.CommentsLeftProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsLeft")]
        public MarkupExtension CommentsLeft_Source { 
            get { return GetSource_(RichEditViewPage.CommentsLeftProperty); }
            set { SetSource(RichEditViewPage.CommentsLeftProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsTop")]
        public double CommentsTop { 
            get { return GetValue<double>(RichEditViewPage.CommentsTopProperty, typeof(RichEditViewPage)); }
            set { SetValue(RichEditViewPage.CommentsTopProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsTop")]
        public MarkupExtension CommentsTop_Source { 
            get { return GetSource_(RichEditViewPage.CommentsTopProperty); }
            set { SetSource(RichEditViewPage.CommentsTopProperty, value); }
        }
        /// <summary>
        /// CommentsVisibility uses the WPF Visibility enum, so Visible, Hidden or Collapsed is
        /// forwarded to the page's CommentsVisibilityProperty unchanged.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsVisibility")]
        public System.Windows.Visibility CommentsVisibility { 
            get { return GetValue<System.Windows.Visibility>(RichEditViewPage.CommentsVisibilityProperty, typeof(RichEditViewPage)); }
            set { SetValue(RichEditViewPage.CommentsVisibilityProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsVisibility")]
        public MarkupExtension CommentsVisibility_Source { 
            get { return GetSource_(RichEditViewPage.CommentsVisibilityProperty); }
            set { SetSource(RichEditViewPage.CommentsVisibilityProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsWidth")]
        public double CommentsWidth { 
            get { return GetValue<double>(RichEditViewPage.CommentsWidthProperty, typeof(RichEditViewPage)); }
            set { SetValue(RichEditViewPage.CommentsWidthProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsWidth")]
        public MarkupExtension CommentsWidth_Source { 
            get { return GetSource_(RichEditViewPage.CommentsWidthProperty); }
            set { SetSource(RichEditViewPage.CommentsWidthProperty, value); }
        }
        #endregion
    }
    /// <summary>
    /// Mirrors the style's five value properties for use inside triggers, reading and writing the
    /// same RichEditViewPage dependency properties; with no _Source members, a trigger here can set
    /// literal values only.
    /// </summary>
    public class RichEditViewPageTriggerExtension : RichEditElementTriggerExtension {
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsHeight")]
        public double CommentsHeight {
            get { return GetValue<double>(RichEditViewPage.CommentsHeightProperty, typeof(RichEditViewPage)); }
            set { SetValue(RichEditViewPage.CommentsHeightProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsLeft")]
        public double CommentsLeft {
            get { return GetValue<double>(RichEditViewPage.CommentsLeftProperty, typeof(RichEditViewPage)); }
            set { SetValue(RichEditViewPage.CommentsLeftProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsTop")]
        public double CommentsTop {
            get { return GetValue<double>(RichEditViewPage.CommentsTopProperty, typeof(RichEditViewPage)); }
            set { SetValue(RichEditViewPage.CommentsTopProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsVisibility")]
        public System.Windows.Visibility CommentsVisibility {
            get { return GetValue<System.Windows.Visibility>(RichEditViewPage.CommentsVisibilityProperty, typeof(RichEditViewPage)); }
            set { SetValue(RichEditViewPage.CommentsVisibilityProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditViewPage), "CommentsWidth")]
        public double CommentsWidth {
            get { return GetValue<double>(RichEditViewPage.CommentsWidthProperty, typeof(RichEditViewPage)); }
            set { SetValue(RichEditViewPage.CommentsWidthProperty, value); }
        }
    }
}
