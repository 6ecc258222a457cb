namespace DevExpress.DashboardWpf.Internal {
    using System.Collections;
    using System.Collections.Generic;
    using System.Linq;
    using DevExpress.DashboardCommon;
    using DevExpress.DashboardCommon.ViewerData;
    using DevExpress.Xpf.Map;
    public partial class MapItemViewModelXpf {
        /// <summary>
        /// The items picked on the map (with Shift held) as the data's points: a region by its
        /// selection attribute, a point, bubble or pie by its latitude and longitude values, the
        /// same values SetSelection matches. Items the data has no point for are left out, and a
        /// point picked twice is taken once.
        /// </summary>
        List<AxisPointTuple> GetSelection() {
            var values = new List<object[]>();
            foreach(MapItem item in DashboardsLayerViewModel.SelectedItems.OfType<MapItem>()) {
                var attribute = item.Attributes[SelectionAttributeName];
                if(attribute != default(MapItemAttribute))
                    values.Add(new[] { attribute.Value });
            }
            foreach(GeoPointDataXpf point in GeoPointLayerViewModel.GeoPointSelection.OfType<GeoPointDataXpf>()
                .Concat(ClusteredGeoPointLayerViewModel.GeoPointClusteredSelection.OfType<GeoPointDataXpf>()))
                values.Add(new[] { point.LatitudeSelection, point.LongitudeSelection });
            foreach(DashboardMapBubble bubble in BubbleLayerViewModel.BubblesSelection.OfType<DashboardMapBubble>())
                values.Add(new[] { bubble.LatitudeSelection, bubble.LongitudeSelection });
            foreach(DashboardMapPieSegment segment in PieLayerViewModel.PieSelection.OfType<DashboardMapPieSegment>())
                values.Add(new[] { segment.LatitudeSelection, segment.LongitudeSelection });
            // Unweighted pies keep their selection values in one-element arrays.
            foreach(MapPie pie in PieLayerViewModel.PieSelection.OfType<MapPie>())
                values.Add(new[] { ((IList)pie.Attributes["LatitudeSelection"].Value)[0], ((IList)pie.Attributes["LongitudeSelection"].Value)[0] });
            var points = new List<AxisPoint>();
            foreach(object[] value in values) {
                AxisPoint point = MultiDimensionalData.GetAxisPointByUniqueValues("Default", value);
                if(point != default(AxisPoint) && !points.Contains(point))
                    points.Add(point);
            }
            return points.Select(point => new AxisPointTuple(point)).ToList();
        }
        /// <summary>
        /// A delta's indicator as the data gives it, mapped by name to the viewer's indicator, as
        /// the grid and card items do.
        /// </summary>
        DeltaColorType GetDeltaColorType(DevExpress.DashboardCommon.IndicatorType indicatorType, bool isGood) {
            return GetDeltaColorType(indicatorType.ToEnum<DevExpress.DashboardCommon.IndicatorType, IndicatorType>(), isGood);
        }
    }
}
