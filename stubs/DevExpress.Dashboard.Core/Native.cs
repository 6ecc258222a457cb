// Stand-in for the dashboard engine's internal helpers (data controllers, formatters, map and chart data sources).
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.DashboardCommon.Native {
    /// <summary>A node of a dashboard's layout tree: an item, or a group of nodes laid out along an orientation.</summary>
    public interface IDashboardLayoutNode {
        bool IsGroup { get; }
        string DashboardItemName { get; }
        DashboardLayoutGroupOrientation? Orientation { get; }
        double Weight { get; }
        IList<IDashboardLayoutNode> ChildNodes { get; }
    }
}
