// Stand-in for the WPF dashboard viewer's internal types that the fragment 051 uses but does not hold.
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.DashboardWpf.Internal {
    public interface IFixedElementViewModel { }
}
