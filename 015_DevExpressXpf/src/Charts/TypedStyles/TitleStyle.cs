/*
 * Adds a Dock setting for Title on top of TitleBaseStyle. TitleStyle pairs it with a
 * markup-extension form, while TitleTriggerExtension offers Dock plus ActualContent as plain typed
 * properties. All accessors pass through inherited GetValue, SetValue, GetSource_ and SetSource
 * with typeof(Title).
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.Core.Native;
using System.ComponentModel;
using DevExpress.XtraCharts.Native;
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class TitleStyle : TitleBaseStyle {
        protected override Type GetTargetType() {
            return typeof(Title);
        }
        /// <summary>
        /// Dock uses the WPF Dock enum and sits in the Layout category; the value goes to SetValue
        /// without a cast.
        /// </summary>
        [DXTypedStyleDescription(typeof(Title), "Dock")]
		[Category("Layout")]
        public Dock Dock
        {
            get { return GetValue<Dock>(Title.DockProperty, typeof(Title)); }
            set { SetValue(Title.DockProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Title), "Dock")]
		[Category("Layout")]
        public MarkupExtension Dock_Source
        {
            get { return GetSource_(Title.DockProperty); }
            set { SetSource(Title.DockProperty, value); }
        }
    }
    /// <summary>
    /// Trigger-side members for Title. Besides Dock, it also exposes ActualContent, which the style
    /// class here does not declare.
    /// </summary>
    public class TitleTriggerExtension : TitleBaseTriggerExtension {
		[Category("Layout")]
        [DXTypedStyleDescription(typeof(Title), "Dock")]
        public Dock Dock
        {
            get { return GetValue<Dock>(Title.DockProperty, typeof(Title)); }
            set { SetValue(Title.DockProperty, value); }
        }
        /// <summary>
        /// Typed as object, so any value, including null, is accepted and forwarded to SetValue for
        /// ActualContentProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(Title), "ActualContent")]
		[Category("Common")]
        public object ActualContent
        {
            get { return GetValue<object>(Title.ActualContentProperty, typeof(Title)); }
            set { SetValue(Title.ActualContentProperty, value); }
        }
    }
}
