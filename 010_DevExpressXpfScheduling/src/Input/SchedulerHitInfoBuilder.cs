/*
 * Finds which parts of a SchedulerControl lie under a point and returns them as a
 * SchedulerHitInfoCollection. Build stores the scheduler, the point and a fresh collection in
 * fields, then runs BuildCore. BuildCore starts a WPF visual hit test at the scheduler and does
 * all its work in the filter callback. The result callback only continues the walk. Each Build
 * call replaces the fields, so the collection it returns is only filled during that call.
 */
using System.Linq;
using System.Windows;
using System.Windows.Media;
using DevExpress.Xpf.Scheduling;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.UI;

namespace DevExpress.Xpf.Scheduling.Input {
    public class SchedulerHitInfoBuilder {
        SchedulerControl scheduler;
        Point hitPointInScheduler;
        PointHitTestParameters hitTestParameters;
        SchedulerHitInfoCollection hitInfoCollection;

        public SchedulerHitInfoCollection Build(SchedulerControl scheduler, Point hitPoint) {
            this.scheduler = scheduler;
            this.hitPointInScheduler = hitPoint;
            this.hitTestParameters = new PointHitTestParameters(hitPoint);
            this.hitInfoCollection = new SchedulerHitInfoCollection();

            BuildCore();
            return hitInfoCollection;
        }
        protected virtual bool CheckValidHitPoint(FrameworkElement hitElement) {
            // Moves the element's top-left corner into scheduler coordinates and tests the point
            // against a box with an inclusive top-left edge and an exclusive bottom-right edge.
            // For example, with the origin at (100,50) and a size of 80x20, the point (179,60)
            // gives dx=79 and passes, while (180,60) gives dx=80 and fails.
            Point pos = hitElement.TranslatePoint(default(Point), scheduler);
            double dx = hitPointInScheduler.X - pos.X;
            double dy = hitPointInScheduler.Y - pos.Y;
            return dx >= 0 && dy >= 0 && dx < hitElement.ActualWidth && dy < hitElement.ActualHeight;
        }
        protected virtual void BuildCore() {
            VisualTreeHelper.HitTest(scheduler, o => FilterCallback(o), r => HitTestResultBehavior.Continue, hitTestParameters);
        }
        protected HitTestFilterBehavior FilterCallback(DependencyObject target) {
            UIElement uiElement = target as UIElement;
            // Pruning collapsed elements with their children keeps hidden subtrees out of the
            // results.
            if(uiElement == null || uiElement.Visibility == Visibility.Collapsed) return HitTestFilterBehavior.ContinueSkipSelfAndChildren;
            SchedulerHitTestType? hitTestType = HitTestBehavior.GetHitTestType(uiElement);
            if(!hitTestType.HasValue) return HitTestFilterBehavior.Continue;
            // The element itself if it is a FrameworkElement, otherwise its nearest
            // FrameworkElement visual ancestor.
            FrameworkElement hitElement = uiElement.Yield().Concat(uiElement.GetVisualParents()).OfType<FrameworkElement>().FirstOrDefault();
            if(hitElement == null) return HitTestFilterBehavior.Continue;
            if(!CheckValidHitPoint(hitElement)) return HitTestFilterBehavior.Continue;
            object data = hitElement.DataContext;
            // A DataContext that is not an ISelectableInterval, including null, becomes
            // EmptySelectableInterval.Instance.
            ISelectableInterval intervalObject = data is ISelectableInterval ? (ISelectableInterval)data ?? EmptySelectableInterval.Instance : EmptySelectableInterval.Instance;
            Add(new SchedulerHitInfo(hitPointInScheduler, hitTestType.Value, hitElement, intervalObject));
            return HitTestFilterBehavior.Continue;
        }
        private void Add(ISchedulerHitInfo info) {
            hitInfoCollection.Add(info);
        }
    }
}
