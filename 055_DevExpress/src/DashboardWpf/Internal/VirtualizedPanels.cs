/*
 * CardsPanel is a virtualizing panel that does its own scrolling. It keeps offset, extent and
 * viewport in fields; each offset change is clamped and triggers a new measure. Measure realizes
 * containers only for items whose card bounds fall in view; those bounds come from the KPI view
 * model's Arranger. The first realized child's size is passed to ViewModel.Update to fix the cell
 * size, and after that the arranger's virtual size is the scroll extent. Arrange places each
 * container at its card bounds minus the offset. PiesPanel and GaugesPanel change only how
 * children are measured.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using System.Windows.Controls.Primitives;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.POCO;
using DevExpress.Xpf.PropertyGrid;
using DevExpress.Xpf.Editors;
using System.Collections.Specialized;

namespace DevExpress.DashboardWpf.Internal {
    public class CardsPanel : VirtualizingPanel, IScrollInfo {
        /// <summary>
        /// Used by the default MeasureChild so cards report their unconstrained size.
        /// </summary>
        private static Size InfiniteSize = new Size(Double.PositiveInfinity, Double.PositiveInfinity);
        /// <summary>
        /// A wheel step is three line steps of 16, that is 48 units.
        /// </summary>
        const double _mouseWheelDelta = 16d * 3;
        const double _scrollLineDelta = 16d;
        /// <summary>
        /// Extent, offset and viewport back the IScrollInfo members; they are written only by
        /// VerifyScrollData and the offset setters.
        /// </summary>
        Size _Extent;
        Vector _Offset;
        Size _Viewport;

        /// <summary>
        /// Becomes true once the first realized child's size has been passed to ViewModel.Update;
        /// until then measure does not use the arranger's card bounds.
        /// </summary>
        bool cellSizeCalculated;
        /// <summary>
        /// Cached until a collection Add, Remove or Reset.
        /// </summary>
        int? itemsCount;
        /// <summary>
        /// Indices reached in the latest measure; CleanUpItems removes every container whose index
        /// is not in this table.
        /// </summary>
        Hashtable visibleIndices;

        public bool CanHorizontallyScroll { get; set; }
        public bool CanVerticallyScroll { get; set; }
        public double ExtentHeight { get { return _Extent.Height; } }
        public double ExtentWidth { get { return _Extent.Width; } }
        public double HorizontalOffset { get { return _Offset.X; } }
        public ScrollViewer ScrollOwner { get; set; }
        public double VerticalOffset { get { return _Offset.Y; } }
        public double ViewportHeight { get { return _Viewport.Height; } }
        public double ViewportWidth { get { return _Viewport.Width; } }

        protected IKpiItemViewModel ViewModel {
            get {
                // If DataContext is a FrameworkElement, that element's DataContext is used,
                // otherwise the panel's own. The result is null when neither is an
                // IKpiItemViewModel.
                var vm = DataContext as FrameworkElement;
                var _this = vm.Return(x => x.DataContext, () => DataContext);
                return _this as IKpiItemViewModel;
            }
        }

        public int ItemsCount {
            get {
                if(!itemsCount.HasValue)
                    itemsCount = GetItemsCount();
                return itemsCount.Value;
            }
        }

        int GetItemsCount() {
            // Counts by enumerating the owner's ItemsSource; yields 0 when there is no owner or no
            // ItemsSource.
            return ItemsControl.GetItemsOwner(this).With(x => x.ItemsSource).Return(x => x.Cast<object>().Count(), () => 0);
        }

        public void LineDown() {
            SetVerticalOffset(VerticalOffset + _scrollLineDelta);
        }

        public void LineLeft() {
            SetHorizontalOffset(HorizontalOffset - _scrollLineDelta);
        }

        public void LineRight() {
            SetHorizontalOffset(HorizontalOffset + _scrollLineDelta);
        }

        public void LineUp() {
            SetVerticalOffset(VerticalOffset - _scrollLineDelta);
        }

        public Rect MakeVisible(Visual visual, Rect rectangle) {
            // An empty rectangle, a null visual, the panel itself or a visual outside the panel
            // yields Rect.Empty with no scrolling.
            if(rectangle.IsEmpty || visual == null ||
                visual == this || !this.IsAncestorOf(visual))
                return Rect.Empty;
            // Converts to panel coordinates, then adds the offset to get content coordinates
            // comparable with the viewport rectangle.
            rectangle = visual.TransformToAncestor(this).TransformBounds(rectangle);
            Rect frontPanelRect = new Rect(HorizontalOffset, VerticalOffset, ViewportWidth, ViewportHeight);
            rectangle.X += frontPanelRect.X;
            rectangle.Y += frontPanelRect.Y;
            frontPanelRect.X = ComputeScrollOffset(frontPanelRect.Left, frontPanelRect.Right, rectangle.Left, rectangle.Right);
            frontPanelRect.Y = ComputeScrollOffset(frontPanelRect.Top, frontPanelRect.Bottom, rectangle.Top, rectangle.Bottom);
            SetHorizontalOffset(frontPanelRect.X);
            SetVerticalOffset(frontPanelRect.Y);
            // The returned rectangle is the part left visible after scrolling, converted back to
            // viewport coordinates.
            rectangle.Intersect(frontPanelRect);
            rectangle.X -= frontPanelRect.X;
            rectangle.Y -= frontPanelRect.Y;
            return rectangle;
        }

        public void MouseWheelDown() {
            SetVerticalOffset(VerticalOffset + _mouseWheelDelta);
        }

        public void MouseWheelLeft() {
            SetHorizontalOffset(HorizontalOffset - _mouseWheelDelta);
        }

        public void MouseWheelRight() {
            SetHorizontalOffset(HorizontalOffset + _mouseWheelDelta);
        }

        public void MouseWheelUp() {
            SetVerticalOffset(VerticalOffset - _mouseWheelDelta);
        }

        public void PageDown() {
            SetVerticalOffset(VerticalOffset + ViewportHeight);
        }

        public void PageLeft() {
            SetHorizontalOffset(HorizontalOffset - ViewportWidth);
        }

        public void PageRight() {
            SetHorizontalOffset(HorizontalOffset + ViewportWidth);
        }

        public void PageUp() {
            SetVerticalOffset(VerticalOffset - ViewportHeight);
        }

        public void SetHorizontalOffset(double offset) {
            // Example: extent 500, viewport 200, request 400 gives 300. A negative request gives
            // 0, and so does any request when the extent is smaller than the viewport.
            offset = Math.Max(0, Math.Min(offset, ExtentWidth - ViewportWidth));
            // Skipping an unchanged offset avoids a needless measure pass.
            if(offset == _Offset.X)
                return;
            _Offset.X = offset;
            // A new measure regenerates the set of realized containers for the new offset.
            InvalidateMeasure();
        }
        public void SetVerticalOffset(double offset) {
            offset = Math.Max(0, Math.Min(offset, ExtentHeight - ViewportHeight));
            if(offset == VerticalOffset)
                return;
            _Offset.Y = offset;
            InvalidateMeasure();
        }

        /// <summary>
        /// Each realized child's index maps to card bounds from the arranger. Subtracting the
        /// offsets turns content coordinates into viewport coordinates, and MaxWidth is capped at
        /// the card width. Returns the viewport size.
        /// </summary>
        protected override Size ArrangeOverride(Size finalSize) {
            if(ViewModel == null) return base.ArrangeOverride(finalSize);
            if(InternalChildren.Count == 0)
                return base.ArrangeOverride(finalSize);
            for(int i = 0; i < InternalChildren.Count; i++) {
                UIElement child = InternalChildren[i];
                if(child == null)
                    continue;
                int itemIndex = ItemsControl.GetItemsOwner(this).ItemContainerGenerator.IndexFromContainer(child);
                System.Drawing.Rectangle r = ViewModel.Arranger.CalcCardBounds(itemIndex);
                child.Arrange(new Rect(r.Left - HorizontalOffset, r.Top - VerticalOffset, r.Width, r.Height));
                (child as FrameworkElement).MaxWidth = r.Width;
            }
            return _Viewport;
        }

        private void LinkContainerToItem(DependencyObject container, object item) {
            container.SetValue(FrameworkElement.DataContextProperty, item);
        }

        /// <summary>
        /// Overridable hook; this version ignores the constraint and measures unbounded.
        /// </summary>
        protected virtual void MeasureChild(UIElement child, Size constraint) {
            child.Measure(InfiniteSize);
        }

        /// <summary>
        /// Once the cell size is known, the extent is refreshed from the arranger before walking.
        /// Each outer pass hit-tests a probe point, starting at the scroll offsets, and generates
        /// containers forward from that index. A card whose left edge is past the view's right edge
        /// moves the probe down one item height and back to the horizontal offset. A card below the
        /// view moves the probe right one item width and back to the vertical offset.
        /// </summary>
        protected override Size MeasureOverride(Size constraint) {
            if(ViewModel == null) return base.MeasureOverride(constraint);
            if(cellSizeCalculated) {
                System.Drawing.Size scrollExtent = ViewModel.Arranger.GetVirtualSize(new System.Drawing.Size((int)constraint.Width, (int)constraint.Height));
                VerifyScrollData(constraint, new Size(scrollExtent.Width, scrollExtent.Height));
            }
            visibleIndices = new Hashtable();
            bool moveNextLine = false;
            bool moveNextColumn = false;
            bool restart = false;
            int verticalOffset = (int)VerticalOffset,
                horizontalOffset = (int)HorizontalOffset;

            HashSet<int> calculated = new HashSet<int>();
            // Runs while either probe coordinate is within the view plus twice the item margin,
            // and only when there are items.
            while(((verticalOffset <= VerticalOffset + constraint.Height + 2 * ViewModel.Arranger.ItemMargin.Height)
            || (horizontalOffset <= HorizontalOffset + constraint.Width + 2 * ViewModel.Arranger.ItemMargin.Width)) && ItemsCount > 0) {
                int firstVisibleIndex = GetFirstVisibleIndex(horizontalOffset + 0, verticalOffset + 0);
                // The hit index is past the last item, so nothing more can be realized.
                if(ItemsCount <= firstVisibleIndex)
                    break;
                GeneratorPosition pos = ItemContainerGenerator.GeneratorPositionFromIndex(firstVisibleIndex);
                if(restart)
                    break;
                moveNextColumn = false;
                moveNextLine = false;
                int currentIndex = firstVisibleIndex;
                using(this.ItemContainerGenerator.StartAt(pos, GeneratorDirection.Forward, true)) {
                    do {
                        // An index already handled in this pass means the probe landed on known
                        // cards, so measuring stops.
                        if(calculated.Contains(currentIndex)) {
                            restart = true;
                            break;
                        }
                        if(cellSizeCalculated) {
                            calculated.Add(currentIndex);
                            System.Drawing.Rectangle bounds = ViewModel.Arranger.CalcCardBounds(currentIndex);
                            if(HorizontalOffset + constraint.Width < bounds.Left - ViewModel.Arranger.ItemMargin.Width)
                                moveNextColumn = true;
                            if(VerticalOffset + constraint.Height < bounds.Top - ViewModel.Arranger.ItemMargin.Height)
                                moveNextLine = true;
                            if(moveNextColumn) {
                                horizontalOffset = (int)HorizontalOffset;
                                verticalOffset += ViewModel.Arranger.ItemSize.Height;
                                break;
                            }
                            if(moveNextLine) {
                                horizontalOffset += ViewModel.Arranger.ItemSize.Width;
                                verticalOffset = (int)VerticalOffset;
                                break;
                            }
                        }
                        // Recording the index keeps its container alive through CleanUpItems.
                        if(!visibleIndices.Contains(currentIndex)) {
                            visibleIndices[currentIndex] = currentIndex;
                        }
                        bool newlyRealized;
                        // Existing containers are reused. Only newly realized ones are added,
                        // prepared and measured, and a null container ends the measure.
                        UIElement child = this.ItemContainerGenerator.GenerateNext(out newlyRealized) as UIElement;
                        if(child == null) {
                            restart = true;
                            break;
                        }
                        if(newlyRealized) {
                            AddInternalChild(child);
                            this.ItemContainerGenerator.PrepareItemContainer(child);
                            MeasureChild(child, constraint);
                        }
                        // The first measured child fixes the cell size. If the probe had moved, it
                        // goes back to the scroll offsets and the visible set is cleared, so the
                        // next pass hit-tests with the new cell size.
                        if(!cellSizeCalculated) {
                            cellSizeCalculated = true;
                            ViewModel.Update(new System.Drawing.Size((int)child.DesiredSize.Width, (int)child.DesiredSize.Height), ItemsCount);
                            System.Drawing.Size scrollExtent = ViewModel.Arranger.GetVirtualSize(new System.Drawing.Size((int)constraint.Width, (int)constraint.Height));
                            VerifyScrollData(constraint, new Size(scrollExtent.Width, scrollExtent.Height));
                            if(verticalOffset != 0 || horizontalOffset != 0) {
                                verticalOffset = (int)VerticalOffset;
                                horizontalOffset = (int)HorizontalOffset;
                                visibleIndices.Clear();
                                break;
                            }
                        }
                        currentIndex++;
                    } while(ItemsCount > currentIndex);
                    // Walking past the last item ends the outer loop after this pass.
                    if(ItemsCount <= currentIndex)
                        restart = true;
                }
            }
            // With no realized child, for example zero items, the extent equals the constraint.
            if(!cellSizeCalculated)
                VerifyScrollData(constraint, constraint);
            CleanUpItems();
            // The desired size is the scroll extent, not the viewport.
            return _Extent;
        }

        protected override void OnClearChildren() {
            base.OnClearChildren();
        }

        /// <summary>
        /// Add, Remove and Reset clear the cached count and cell size.
        /// </summary>
        protected override void OnItemsChanged(object sender, ItemsChangedEventArgs args) {
            base.OnItemsChanged(sender, args);
            // Move and Replace keep the cached count and cell size. The other three actions force
            // a recount and a new first-child measurement on the next measure.
            if(args.Action == NotifyCollectionChangedAction.Reset || args.Action == NotifyCollectionChangedAction.Add
                || args.Action == NotifyCollectionChangedAction.Remove) {
                ResetCaches();
            }
        }

		void ResetCaches() {
            itemsCount = null;
            cellSizeCalculated = false;
        }

        private int GetFirstVisibleIndex(int horizontalOffset, int verticalOffset) {
            // Before any container exists, index 0 is used without the arranger; negative hit
            // results are raised to 0.
            if(this.InternalChildren.Count == 0)
                return 0;
            return Math.Max(0, ViewModel.Arranger.GetHitCellIndex(new System.Drawing.Point(horizontalOffset, verticalOffset)));
        }
        private void CleanUpItems() {
            UIElementCollection children = this.InternalChildren;
            IItemContainerGenerator generator = this.ItemContainerGenerator;
            // Walking backwards keeps lower indices valid while children are removed. Containers
            // with index -1 are only dropped from the children; others are also removed from the
            // generator.
            for(int i = children.Count - 1; i >= 0; i--) {
                int itemIndex = ItemsControl.GetItemsOwner(this).ItemContainerGenerator.IndexFromContainer(children[i]);
                if(!visibleIndices.Contains(itemIndex)) {
                    if(itemIndex != -1) {
                        GeneratorPosition genPos = ItemContainerGenerator.GeneratorPositionFromIndex(itemIndex);
                        generator.Remove(genPos, 1);
                    }
                    RemoveInternalChildRange(i, 1);
                }
            }
        }

        protected override void BringIndexIntoView(int index) {
            base.BringIndexIntoView(index);
        }

        /// <summary>
        /// An infinite viewport dimension takes the extent's value. Offsets are re-clamped so a
        /// shrunken extent cannot leave them past the end, and the ScrollOwner is told to refresh
        /// its scroll bars.
        /// </summary>
        protected void VerifyScrollData(Size viewport, Size extent) {
            if(Double.IsInfinity(viewport.Width))
                viewport.Width = extent.Width;
            if(Double.IsInfinity(viewport.Height))
                viewport.Height = extent.Height;
            _Extent = extent;
            _Viewport = viewport;
            _Offset.X = Math.Max(0, Math.Min(_Offset.X, ExtentWidth - ViewportWidth));
            _Offset.Y = Math.Max(0, Math.Min(_Offset.Y, ExtentHeight - ViewportHeight));
            if(ScrollOwner != null)
                ScrollOwner.InvalidateScrollInfo();
        }

        /// <summary>
        /// Example: view 0 to 100, child 150 to 180. The child is below and not larger, so the
        /// result is 180 - 100 = 80. A child neither wholly above nor wholly below keeps the view's
        /// top. One above that fits, or one below that is larger than the view, is aligned to its
        /// top.
        /// </summary>
        static double ComputeScrollOffset(double topView, double bottomView, double topChild, double bottomChild) {
            bool ownerAbove = topChild < topView && bottomChild < bottomView;
            bool ownerBelow = bottomChild > bottomView && topChild > topView;
            bool ownerLarger = (bottomChild - topChild) > (bottomView - topView);
            if(!ownerAbove && !ownerBelow)
                return topView;
            else if(ownerAbove && !ownerLarger || ownerBelow && ownerLarger)
                return topChild;
            else
                return bottomChild - (bottomView - topView);
        }
    }

    public class PiesPanel : CardsPanel {
        /// <summary>
        /// Each new child is measured at the pie view model's MeasureSize instead of unbounded.
        /// </summary>
        protected override void MeasureChild(UIElement child, Size constraint) {
            IPieItemViewModel item = ViewModel as IPieItemViewModel;
            child.Measure(item.MeasureSize);
        }
    }

    public class GaugesPanel : CardsPanel {
        /// <summary>
        /// Gauges are always measured at 160 by 160, regardless of the constraint.
        /// </summary>
        private readonly Size defaultSize = new Size(160, 160);
        protected override void MeasureChild(UIElement child, Size constraint) {
            constraint = defaultSize;
            child.Measure(constraint);
        }
    }
}
