// Stand-in for the outside WPF range control (DevExpress.Xpf.Editors.RangeControl): the control that hosts a client, the client
// contract (ranges, comparable values, hit testing) and its layout-changed notification.
using System;
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.Xpf.Editors.RangeControl {
    public enum LayoutChangedType { Data, Layout, Visual }
    public class LayoutChangedEventArgs : EventArgs {
        public LayoutChangedEventArgs(LayoutChangedType changeType, object start, object end) { ChangeType = changeType; Start = start; End = end; }
        public LayoutChangedType ChangeType { get; private set; }
        public object Start { get; private set; }
        public object End { get; private set; }
    }
    public enum RangeControlClientRegionType { Nothing, ItemInterval, GroupInterval }
    public class RangeControlClientHitTestResult {
        public static readonly RangeControlClientHitTestResult Nothing = new RangeControlClientHitTestResult(RangeControlClientRegionType.Nothing, null, null);
        public RangeControlClientHitTestResult(RangeControlClientRegionType regionType, object regionStart, object regionEnd) { RegionType = regionType; RegionStart = regionStart; RegionEnd = regionEnd; }
        public RangeControlClientRegionType RegionType { get; private set; }
        public object RegionStart { get; private set; }
        public object RegionEnd { get; private set; }
    }
    public interface IRangeControlClient {
        bool AllowThumbs { get; }
        Rect ClientBounds { get; }
        bool ConvergeThumbsOnZoomingOut { get; }
        object Start { get; }
        object End { get; }
        object SelectionStart { get; }
        object SelectionEnd { get; }
        object VisibleStart { get; }
        object VisibleEnd { get; }
        bool GrayOutNonSelectedRange { get; }
        bool IsValid { get; }
        bool SnapSelectionToGrid { get; }
        event EventHandler<LayoutChangedEventArgs> LayoutChanged;
        string FormatText(object value);
        double GetComparableValue(object realValue);
        object GetRealValue(double comparable);
        object GetSnappedValue(object value, bool isLeft);
        RangeControlClientHitTestResult HitTest(Point point);
        void Invalidate(Size viewportSize);
        bool SetRange(object start, object end, Size viewportSize);
        bool SetSelectionRange(object selectionStart, object selectionEnd, Size viewportSize, bool isSnapped = true);
        bool SetVisibleRange(object visibleStart, object visibleEnd, Size viewportSize);
    }
    public class RangeControl : Control {
        public static readonly DependencyProperty ClientProperty = DependencyProperty.Register("Client", typeof(IRangeControlClient), typeof(RangeControl), new PropertyMetadata(null, (d, e) => ((RangeControl)d).OnClientChanged((IRangeControlClient)e.OldValue, (IRangeControlClient)e.NewValue)));
        public IRangeControlClient Client { get { return (IRangeControlClient)GetValue(ClientProperty); } set { SetValue(ClientProperty, value); } }
        /// <summary>
        /// These are plain CLR properties in this stub, so nothing is notified when a data change
        /// of the client copies its selection into them. In the library RangeControl exposes
        /// SelectionRangeStart and SelectionRangeEnd as dependency properties, which bindings can
        /// follow.
        /// </summary>
        public object SelectionRangeStart { get; set; }
        public object SelectionRangeEnd { get; set; }
        void OnClientChanged(IRangeControlClient oldClient, IRangeControlClient newClient) {
            if(oldClient != null) oldClient.LayoutChanged -= OnClientLayoutChanged;
            if(newClient != null) newClient.LayoutChanged += OnClientLayoutChanged;
        }
        /// <summary>A data change of the client takes its selection as the control's selection.</summary>
        void OnClientLayoutChanged(object sender, LayoutChangedEventArgs e) {
            IRangeControlClient client = Client;
            if(client == null || e.ChangeType != LayoutChangedType.Data) return;
            SelectionRangeStart = client.SelectionStart;
            SelectionRangeEnd = client.SelectionEnd;
        }
    }
}
