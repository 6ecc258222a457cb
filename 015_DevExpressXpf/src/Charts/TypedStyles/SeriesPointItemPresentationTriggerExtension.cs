/*
 * Exposes the Model and PointItem dependency properties of SeriesPointItemPresentation as typed
 * CLR properties on a panel trigger extension.
 */
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class SeriesPointItemPresentationTriggerExtension : PanelTriggerExtension {
        /// <summary>
        /// Hidden from designers and IntelliSense, the getter reads through GetValue with owner
        /// type SeriesPointItemPresentation, and the setter passes the same dependency property to
        /// base.SetValue.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(SeriesPointItemPresentation), "Model")]
        public PointModel Model { get { return GetValue<PointModel>(SeriesPointItemPresentation.ModelProperty, typeof(SeriesPointItemPresentation)); } set { base.SetValue(SeriesPointItemPresentation.ModelProperty, value); } }
        /// <summary>
        /// Follows the same pattern as Model, but is keyed by PointItemProperty.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(SeriesPointItemPresentation), "PointItem")]
        public SeriesPointItem PointItem { get { return GetValue<SeriesPointItem>(SeriesPointItemPresentation.PointItemProperty, typeof(SeriesPointItemPresentation)); } set { base.SetValue(SeriesPointItemPresentation.PointItemProperty, value); } }
    }
}
