/*
 * Keeps deprecated typed-style and trigger types for the old tiles layer so existing markup still
 * compiles. Both only reuse the image-layer bases, and the style points them at ImageTilesLayer
 * through GetTargetType.
 */
namespace DevExpress.Xpf.Map.TypedStyles {
    using DevExpress.Xpf.Core;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    using System;
    using DevExpress.Xpf.TypedStyles;
    #pragma warning disable 1591
    using System.ComponentModel;

    /// <summary>
    /// These two attributes hide the type from property grids and IntelliSense. With Obsolete set
    /// to false, any use raises a warning rather than an error.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    [System.Obsolete("The ImageTilesLayer class is obsolete now. Use the ImageLayer class instead", false)]
    public class ImageTilesLayerStyle : ImageLayerStyle {
        protected override System.Type GetTargetType() { return typeof(ImageTilesLayer); }
    }
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    [System.Obsolete("The ImageTilesLayer class is obsolete now. Use the ImageLayer class instead", false)]
    public class ImageTilesLayerTriggerExtension : ImageLayerTriggerExtension {
    }
}
