/*
 * Maps ImageLayer's DataProvider dependency property onto a typed style and a trigger extension.
 * ImageLayerStyle reports ImageLayer as its target type and derives from LayerBaseStyle, so it
 * also carries the Bounds and zoom-level wrappers declared there. The style adds a MarkupExtension
 * twin for DataProvider, while the trigger extension exposes only the typed property.
 */
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows.Markup;
namespace DevExpress.Xpf.Map.TypedStyles {
    public class ImageLayerStyle : LayerBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(ImageLayer);
        }
        /// <summary>
        /// Category("Data") groups this member in designer property grids. The setter forwards any
        /// MapImageDataProviderBase subtype to SetValue unchanged.
        /// </summary>
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ImageLayer), "DataProvider")]
        public MapImageDataProviderBase DataProvider {
            get { return GetValue<MapImageDataProviderBase>(ImageLayer.DataProviderProperty, typeof(ImageLayer)); }
            set {SetValue(ImageLayer.DataProviderProperty, value); }
        }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ImageLayer), "DataProvider")]
        public MarkupExtension DataProvider_Source {
            get { return GetSource_(ImageLayer.DataProviderProperty); }
            set { SetSource(ImageLayer.DataProviderProperty, value); }
        }
    }
    public class ImageLayerTriggerExtension : LayerBaseTriggerExtension {
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ImageLayer), "DataProvider")]
        public MapImageDataProviderBase DataProvider {
            get { return GetValue<MapImageDataProviderBase>(ImageLayer.DataProviderProperty, typeof(ImageLayer)); }
            set {SetValue(ImageLayer.DataProviderProperty, value); }
        }
    }
}
