/*
 * Typed style and trigger for XPFContentPresenter, inheriting the ContentPresenter versions and
 * adding XPFContentPresenter's own Foreground. The style accepts Foreground as a Brush or, through
 * Foreground_Source, as a MarkupExtension; the trigger accepts only the Brush.
 */
using System;
using DevExpress.Xpf.Internal;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows;
using System.Windows.Markup;
using System.Windows.Media;

namespace DevExpress.Xpf.Core.TypedStyles
{
    public class XPFContentPresenterStyle : ContentPresenterStyle
    {
        #region Properties

        /// <summary>
        /// Overrides the type reported by ContentPresenterStyle, so this style aims at
        /// XPFContentPresenter while keeping every inherited typed property.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(XPFContentPresenter);
        }

        [DXTypedStyleDescription(typeof(XPFContentPresenter), "Foreground")]
        public Brush Foreground
        {
            get { return GetValue<Brush>(XPFContentPresenter.ForegroundProperty, typeof(XPFContentPresenter)); }
            set { SetValue(XPFContentPresenter.ForegroundProperty, value); }
        }

        /// <summary>
        /// Uses the same ForegroundProperty identifier as Foreground, so the two are alternative
        /// routes to one property.
        /// </summary>
        [DXTypedStyleDescription(typeof(XPFContentPresenter), "Foreground")]
        public MarkupExtension Foreground_Source
        {
            get { return GetSource_(XPFContentPresenter.ForegroundProperty); }
            set { SetSource(XPFContentPresenter.ForegroundProperty, value); }
        }


        #endregion Properties
    }

    public class XPFContentPresenterTriggerExtension : ContentPresenterTriggerExtension
    {
        #region Properties
        [DXTypedStyleDescription(typeof(XPFContentPresenter), "Foreground")]
        public Brush Foreground
        {
            get { return GetValue<Brush>(XPFContentPresenter.ForegroundProperty, typeof(XPFContentPresenter)); }
            set { SetValue(XPFContentPresenter.ForegroundProperty, value); }
        }

        #endregion Properties
    }

}
