// Stand-in for DevExpress.XtraMap members that 019 (GwVendas) names: the arguments of a layer's DataLoaded handler.
using System;

namespace DevExpress.XtraMap
{
    public partial class DataLoadedEventArgs : EventArgs { }
}
