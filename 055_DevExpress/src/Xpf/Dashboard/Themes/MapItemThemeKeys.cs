namespace DevExpress.Xpf.Dashboard.Themes {
    /// <summary>
    /// The cluster colors are graded by scale: tens, hundreds, thousands and millions.
    /// </summary>
    public enum MapItemThemeKeys {
        Template,
        ViewStyle,

        LayerTemplateSelector,
        LegendTemplateSelector,
            
        GradientColorStart,
        GradientColorEnd,

        DeltaColorGood,
        DeltaColorBad,
        DeltaColorWarning,

        ClusterColorTens,
        ClusterColorHundreds,
        ClusterColorThousands,
        ClusterColorMillions,

        GeoPointBackgroundBrush,
        GeoPointHighLightedBackgroundBrush,
        GeoPointBorderBrush,
        GeoPointDisplayTextFontSize,
        GeoPointDisplayTextFontWeight,

        /// <summary>
        /// Legend template keys follow MapLegendType names with a LegendTemplate suffix.
        /// </summary>
        DashboardColorListLegendTemplate,
        DashboardColorScaleLegendTemplate,
        BubbleColorListLegendTemplate,
        BubbleColorScaleLegendTemplate,
        BubbleSizeLegendTemplate,
        PieColorListLegendTemplate,
        PieColorScaleLegendTemplate,
        PieSizeLegendTemplate,

        /// <summary>
        /// Layer template keys follow MapLayerType names with a LayerTemplate suffix.
        /// </summary>
        DashboardsLayerTemplate,
        GeoPointLayerTemplate,
        ClusteredGeoPointLayerTemplate,
        BubbleLayerTemplate,
        PieLayerTemplate,

        /// <summary>
        /// Keys the map view-models of 051 (a later version of these items) name: a neutral delta colour and the four colours of a
        /// range colorizer are new; the others are this enum's keys under their later names (same values).
        /// </summary>
        DeltaEqualColor,
        Range1Color,
        Range2Color,
        Range3Color,
        Range4Color,
        MinGradientColor = GradientColorStart,
        MaxGradientColor = GradientColorEnd,
        DeltaWinningColor = DeltaColorGood,
        DeltaLosingColor = DeltaColorBad,
    }
}
