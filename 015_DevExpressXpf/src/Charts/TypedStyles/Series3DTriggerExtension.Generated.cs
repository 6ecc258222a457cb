/*
 * Trigger counterpart of Series3DStyle: exposes Series3D.DisplayName and Series3D.PointSource
 * through GetValue and SetValue, with no _Source members, on top of Series3DBaseTriggerExtension.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class Series3DTriggerExtension : Series3DBaseTriggerExtension
    {
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Series3D), "DisplayName")]
        public string DisplayName
        {
            get { return this.GetValue<string>(Series3D.DisplayNameProperty, typeof(Series3D)); }
            set { SetValue(Series3D.DisplayNameProperty, value); }
        }

        [Category("Data")]
        [DXTypedStyleDescription(typeof(Series3D), "PointSource")]
        public SeriesPoint3DSourceBase PointSource
        {
            // Reads with the Series3D owner type and the same key the style class uses.
            get { return this.GetValue<SeriesPoint3DSourceBase>(Series3D.PointSourceProperty, typeof(Series3D)); }
            set { SetValue(Series3D.PointSourceProperty, value); }
        }
    }
}
