// Stand-in for the dashboard engine's data service contracts (item data info, item state, service configurators).
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.DashboardCommon.Native.DashboardRestfulService {
    public partial class ClusterDto { }
    public enum XpfItemDataUpdateType { All, CenterOnly, Partial }
}
