// Stand-in for the WPF controls' event arguments, enums and map/range/treemap types used by the dashboard fragment 051.
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.Xpf.Charts {
    public enum AxisAlignment { Far, Near }
    public enum Bar2DLabelPosition { Center, Outside }
    public enum Bubble2DLabelPosition { Center, Outside }
    public enum CrosshairLabelMode { ShowCommonForAllSeries, ShowForEachSeries }
    public partial class CustomDrawCrosshairEventArgs : EventArgs { }
    public partial class CustomDrawSeriesEventArgs : EventArgs { }
    public partial class CustomDrawSeriesPointEventArgs : EventArgs { }
    public enum ResolveOverlappingMode { Default, HideOverlapped, None }
    public enum ScrollBarAlignment { Far, Near }
    public enum TextOrientation { Horizontal, TopToBottom, BottomToTop }
}

namespace DevExpress.Xpf.Core {
    [AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
    public class DXToolboxBrowsableAttribute : Attribute { }
    public class ObservableCollectionCore<T> : System.Collections.ObjectModel.ObservableCollection<T> { }
}

namespace DevExpress.Xpf.Editors {
    public partial class HyperlinkEditRequestNavigationEventArgs : EventArgs { }
}

namespace DevExpress.Xpf.Editors.RangeControl {
}

namespace DevExpress.Xpf.Grid {
    public partial class CustomColumnDisplayTextEventArgs : EventArgs { }
    /// <summary>
    /// The library's enum also has Cell, which is the default navigation of its table view; this
    /// stub has only None and Row, and MultiSelectMode below also lacks the library's Cell mode.
    /// </summary>
    public enum GridViewNavigationStyle { None, Row }
    public enum MultiSelectMode { MultipleRow, None, Row }
}

namespace DevExpress.Xpf.Map {
    /// <summary>The colours of a map colorizer, in order.</summary>
    public class ColorCollection : System.Collections.ObjectModel.Collection<System.Windows.Media.Color> { }
}

namespace DevExpress.Xpf.PivotGrid {
    public partial class PivotCellDisplayTextEventArgs : EventArgs { }
    public partial class PivotFieldDisplayTextEventArgs : EventArgs { }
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
    public partial class Format { }
}
namespace DevExpress.Xpf.Editors.Internal {
    public static partial class WindowsFormsHelper { }
}
