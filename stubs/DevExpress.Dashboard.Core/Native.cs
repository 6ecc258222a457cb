// Stand-in for the dashboard engine's internal helpers (data controllers, formatters, map and chart data sources).
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.DashboardCommon.Native {
    public interface IDashboardLayoutNode { }
}
