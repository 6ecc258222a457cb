// Stand-in for the WPF controls' event arguments, enums and map/range/treemap types used by the dashboard fragment 051.
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.Xpf.Charts {
    public enum AxisAlignment { Far, Near }
    public enum Bar2DLabelPosition {  }
    public enum Bubble2DLabelPosition { Center, Outside }
    public enum CrosshairLabelMode { ShowCommonForAllSeries, ShowForEachSeries }
    public class CustomDrawCrosshairEventArgs : EventArgs { }
    public partial class CustomDrawSeriesEventArgs : EventArgs { }
    public partial class CustomDrawSeriesPointEventArgs : EventArgs { }
    public enum ResolveOverlappingMode { Default, HideOverlapped, None }
    public enum ScrollBarAlignment { Far, Near }
    public enum TextOrientation {  }
}

namespace DevExpress.Xpf.Core {
    [AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
    public class DXToolboxBrowsableAttribute : Attribute { }
    public class ObservableCollectionCore<T> : System.Collections.ObjectModel.ObservableCollection<T> { }
}

namespace DevExpress.Xpf.Editors {
    public class HyperlinkEditRequestNavigationEventArgs : EventArgs { }
}

namespace DevExpress.Xpf.Editors.RangeControl {
}

namespace DevExpress.Xpf.Grid {
    public class CustomColumnDisplayTextEventArgs : EventArgs { }
    public enum GridViewNavigationStyle { None, Row }
    public enum MultiSelectMode { MultipleRow, None, Row }
}

namespace DevExpress.Xpf.Map {
    /// <summary>The colours of a map colorizer, in order.</summary>
    public class ColorCollection : System.Collections.ObjectModel.Collection<System.Windows.Media.Color> { }
    public class MapBubble { }
    public class MapCustomElement { }
    public class MapDot { }
    public class MapHitInfo { }
    public class MapItem { }
    [AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
    public class MapItemAttribute : Attribute { }
    public class MapPath { }
    public class MapPie { }
    public class ViewportChangedEventArgs : EventArgs { }
}

namespace DevExpress.Xpf.PivotGrid {
    public class ChangeValueExpandStateRequestedEventArgs : EventArgs { }
    public class PivotCellDisplayTextEventArgs : EventArgs { }
    public class PivotFieldDisplayTextEventArgs : EventArgs { }
}

namespace DevExpress.Xpf.TreeMap {
    public partial class TreeMapLayoutAlgorithmBase { }
}

namespace DevExpress.Xpf.Core.Native {
}

namespace DevExpress.Xpf.PivotGrid {
    public enum FieldArea { RowArea, ColumnArea, FilterArea, DataArea }
    public enum FormatConditionIcon { None }
}
namespace DevExpress.Xpf.Core.ConditionalFormatting {
    public class Format { }
}
namespace DevExpress.Xpf.Editors.Internal {
    public static class WindowsFormsHelper { }
}
