/*
 * Gives the Brush dependency property of PopupBrushEditPropertyProvider a typed style and a typed
 * trigger extension, built on the popup-edit property-provider versions. The style targets
 * PopupBrushEditPropertyProvider and offers Brush both as a Brush value and as a MarkupExtension
 * source. The trigger extension offers only the Brush value.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using System.Windows.Markup;
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.Editors.Helpers;
using DevExpress.Xpf.Editors.Popups;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles {
    public class PopupBrushEditPropertyProviderStyle : PopupBaseEditPropertyProviderStyle {

        protected override Type GetTargetType() {
            return typeof(PopupBrushEditPropertyProvider);
        }

        [DXTypedStyleDescription(typeof(PopupBrushEditPropertyProvider), "Brush")]
        public Brush Brush {
            get { return GetValue<Brush>(PopupBrushEditPropertyProvider.BrushProperty, typeof(PopupBrushEditPropertyProvider)); }
            set { SetValue(PopupBrushEditPropertyProvider.BrushProperty, value); }
        }

        /// <summary>
        /// Brush_Source writes to the same BrushProperty as Brush, but through SetSource, so XAML
        /// can set either a Brush or a markup extension for it.
        /// </summary>
        [DXTypedStyleDescription(typeof(PopupBrushEditPropertyProvider), "Brush")]
        public MarkupExtension Brush_Source {
            get { return GetSource_(PopupBrushEditPropertyProvider.BrushProperty); }
            set { SetSource(PopupBrushEditPropertyProvider.BrushProperty, value); }
        }
    }

    public class PopupBrushEditPropertyProviderTriggerExtension : PopupBaseEditPropertyProviderTriggerExtension
    {
        [DXTypedStyleDescription(typeof(PopupBrushEditPropertyProvider), "Brush")]
        public Brush Brush { get { return GetValue<Brush>(PopupBrushEditPropertyProvider.BrushProperty, typeof(PopupBrushEditPropertyProvider)); } set { SetValue(PopupBrushEditPropertyProvider.BrushProperty, value); } }

    }
}
