/*
 * Exposes the DisplayName and PointSource dependency properties of Series3D as typed members of a
 * style class built on Series3DBaseStyle. Each is paired with a MarkupExtension _Source member
 * keyed on the same field. The two pairs sit in different Category groups, Presentation and Data.
 * GetTargetType narrows the target to Series3D.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class Series3DStyle : DevExpress.Xpf.Charts.TypedStyles.Series3DBaseStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(Series3D);
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Series3D), "DisplayName")]
        public string DisplayName
        {
            // A string member. Its _Source twin exists because a string-typed property cannot hold
            // a markup extension.
            get { return this.GetValue<string>(Series3D.DisplayNameProperty, typeof(Series3D)); }
            set { SetValue(Series3D.DisplayNameProperty, value); }
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Series3D), "DisplayName")]
        public System.Windows.Markup.MarkupExtension DisplayName_Source
        {
            get { return GetSource_(Series3D.DisplayNameProperty); }
            set { SetSource(Series3D.DisplayNameProperty, value); }
        }

        [Category("Data")]
        [DXTypedStyleDescription(typeof(Series3D), "PointSource")]
        public SeriesPoint3DSourceBase PointSource
        {
            // Typed as SeriesPoint3DSourceBase, so any subclass of it can be assigned as a plain
            // value.
            get { return this.GetValue<SeriesPoint3DSourceBase>(Series3D.PointSourceProperty, typeof(Series3D)); }
            set { SetValue(Series3D.PointSourceProperty, value); }
        }

        [Category("Data")]
        [DXTypedStyleDescription(typeof(Series3D), "PointSource")]
        public System.Windows.Markup.MarkupExtension PointSource_Source
        {
            // Stores a markup extension for Series3D.PointSourceProperty, the same key the typed
            // PointSource member writes.
            get { return GetSource_(Series3D.PointSourceProperty); }
            set { SetSource(Series3D.PointSourceProperty, value); }
        }
    }
}
