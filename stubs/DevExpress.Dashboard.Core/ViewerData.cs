// Stand-in for the dashboard engine's viewer data (axis points, multidimensional data, measures): plain holders of the data a dashboard shows.
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.DashboardCommon.ViewerData {
}
