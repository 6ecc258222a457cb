/*
 * Connects the designer's legend editing to the chart model.
 * WpfChartLegendPropertyGridModelCollection turns changes to its own list into legend commands:
 * removing an item that still wraps a chart legend runs RemoveLegendCommand, and adding an item
 * with no legend runs AddLegendCommand. WpfChartLegendPropertyGridModel presents one Legend to the
 * property grid. Its getters read that Legend directly, its setters go through SetProperty or a
 * dock-target command, and UpdateInternal rebuilds the custom item and title wrappers from the
 * Legend.
 */
using System;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Linq;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.Designer.Native;
using DevExpress.Mvvm.Native;
using System.Windows;
using System.Windows.Input;
using System.Windows.Controls;

namespace DevExpress.Charts.Designer.Native {
    public class WpfChartLegendPropertyGridModelCollection : PropertyGridModelCollectionGeneric<WpfChartLegendPropertyGridModel> {
        WpfChartModel chartModel;
        public WpfChartLegendPropertyGridModelCollection(WpfChartModel chartModel) {
            this.chartModel = chartModel;
        }
        protected override void OnCollectionChanged(NotifyCollectionChangedEventArgs e) {
            base.OnCollectionChanged(e);
            switch (e.Action) {
                case NotifyCollectionChangedAction.Remove:
                    // Only an item whose LegendModel is still in the chart's legend collection
                    // triggers removal. The break stops at the first such item, so one change
                    // notification runs at most one RemoveLegendCommand, even when OldItems holds
                    // several items.
                    foreach (WpfChartLegendPropertyGridModel deletedItem in e.OldItems) {
                        if (chartModel.LegendCollectionModel.ModelCollection.Contains(deletedItem.LegendModel)) {
                            var command = new RemoveLegendCommand(chartModel);
                            command.Execute(deletedItem.Legend);
                            break;
                        }
                    }
                    break;
                case NotifyCollectionChangedAction.Add:
                    foreach (WpfChartLegendPropertyGridModel insertedItem in e.NewItems) {
                        // An item with no LegendModel, such as one made by the parameterless
                        // constructor, means a legend that is not yet in the chart. The command
                        // creates a legend at the top-right and receives no argument, so the
                        // inserted item itself is not handed over. The break limits this to one
                        // new legend per notification.
                        if (insertedItem.LegendModel == null) {
                            var command = new AddLegendCommand(chartModel, VerticalPosition.Top, HorizontalPosition.Right);
                            command.Execute(null);
                            break;
                        }
                    }
                    break;
            }
        }
    }
    
    public class WpfChartLegendPropertyGridModel : TextElementPropertyGridModelBase<Legend>, ISupportVisibleModel {
        readonly CustomLegendItemPropertyGridModelCollection customItems;
        readonly WpfChartLegendTitleOptionsPropertyGridModel optionsTitle;
        /// <summary>
        /// Returned by SetObjectPropertyCommand. It stays null until UpdateCommands runs, and each
        /// call to UpdateCommands replaces it with a new command.
        /// </summary>
        SetLegendPropertyCommand setPropertyCommand;
        WpfChartLegendTitlePropertyGridModel title;
        readonly ChangeLegendDockTargetCommand changeDockTargetCommand;
        /// <summary>
        /// Null when the model element is not a WpfChartLegendModel, for example after the
        /// parameterless constructor; TextElement and Legend are then null as well.
        /// </summary>
        internal WpfChartLegendModel LegendModel {
            get { return ModelElement as WpfChartLegendModel; }
        }
        internal Legend Legend { get { return TextElement; } }
        protected override Legend TextElement {
            get {
                if (LegendModel == null)
                    return null;
                return LegendModel.Legend;
            }
        }
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        /// <summary>
        /// From here on, getters dereference Legend, so they need a bound legend. Setters pass the
        /// property name as a string to SetProperty instead of writing to Legend.
        /// </summary>
        [Description("PropertyForOptions"), OptionsHeader(ChartDesignerStringIDs.OptionsLegend_ReverseItems), Category("Behavior")]
        public bool ReverseItems {
            get { return Legend.ReverseItems; }
            set { SetProperty("ReverseItems", value); }
        }
        [Description("PropertyForOptions"), OptionsHeader(ChartDesignerStringIDs.OptionsLegend_HorizontalPosition), Category("Layout")]
        public HorizontalPosition HorizontalPosition {
            get { return Legend.HorizontalPosition; }
            set { SetProperty("HorizontalPosition", value); }
        }
        [Description("PropertyForOptions"), OptionsHeader(ChartDesignerStringIDs.OptionsLegend_VerticalPosition), Category("Layout")]
        public VerticalPosition VerticalPosition {
            get { return Legend.VerticalPosition; }
            set { SetProperty("VerticalPosition", value); }
        }
        [Description("PropertyForOptions"), OptionsHeader(ChartDesignerStringIDs.OptionsLegend_DockTarget), Category("Layout")]
        public ChartModelElement DockTarget {
            // Maps the legend's dock target back to its chart model element. When DockTarget is
            // null, or PerformFullSearch yields null, the chart model itself is returned. Setting
            // the property goes through ChangeLegendDockTargetCommand.
            get { 
                var elementModel = null as ChartModelElement;
                if (Legend.DockTarget != null) {
                    elementModel = ChartModel.PerformFullSearch(Legend.DockTarget);
                }
                return elementModel ?? ChartModel;
            }
            set { changeDockTargetCommand.Execute(value); }
        }
        [Description("PropertyForOptions"), OptionsHeader(ChartDesignerStringIDs.OptionsLegend_MarkerMode), Category("Behavior")]
        public LegendMarkerMode MarkerMode {
            get { return Legend.MarkerMode; }
            set { SetProperty("MarkerMode", value); }
        }
        [Description("PropertyForOptions"), OptionsHeader(ChartDesignerStringIDs.OptionsLegend_Visible), Category("Behavior")]
        public bool? Visible {
            get { return Legend.Visible; }
            set { SetProperty("Visible", value); }
        }
        [Category("Layout")]
        public Thickness IndentFromDiagram {
            get { return Legend.IndentFromDiagram; }
            set { SetProperty("IndentFromDiagram", value); }
        }
        [Description("PropertyForOptions"), OptionsHeader(ChartDesignerStringIDs.OptionsLegend_Orientation), Category("Behavior")]
        public Orientation Orientation {
            get { return Legend.Orientation; }
            set { SetProperty("Orientation", value); }
        }
        [Description("PropertyForOptions"), OptionsHeader(ChartDesignerStringIDs.OptionsLegend_ItemVisibilityMode), Category("Elements")]
        public LegendItemVisibilityMode ItemVisibilityMode {
            get { return Legend.ItemVisibilityMode; }
            set { SetProperty("ItemVisibilityMode", value); }
        }
        [Category("Elements")]
        public CustomLegendItemPropertyGridModelCollection CustomItems {
            get { return customItems; }
        }
        [Category("Behavior")]
        public double MaxCrosshairContentWidth {
            get { return Legend.MaxCrosshairContentWidth; }
            set { SetProperty("MaxCrosshairContentWidth", value); }
        }
        [Category("Behavior")]
        public double MaxCrosshairContentHeight {
            get { return Legend.MaxCrosshairContentHeight; }
            set { SetProperty("MaxCrosshairContentHeight", value); }
        }
        [Category("Elements"), TypeConverter(typeof(ExpandableObjectConverter)), DefaultValue(null)]
        public WpfChartLegendTitlePropertyGridModel Title {
            get { return title; }
            // The incoming model is only checked for null. Any non-null value installs a new
            // default LegendTitle and null removes the title. The title field is not touched here;
            // UpdateTitle rebuilds it from Legend.Title.
            set { 
                var newLegendTitle = (value != null) ? new LegendTitle() : null;
                SetProperty("Title", newLegendTitle);
            }
        }
        [Category("Elements"), TypeConverter(typeof(ExpandableObjectConverter)), OptionsHeader(ChartDesignerStringIDs.Options_Title)]
        public WpfChartLegendTitleOptionsPropertyGridModel OptionsTitle {
            get { return optionsTitle; }
        }
        bool ISupportVisibleModel.Visible {
            // A null Visible counts as visible: null maps to true, while true and false pass
            // through unchanged.
            get { return Visible ?? true; }
            set { Visible = value; }
        }
        public WpfChartLegendPropertyGridModel()
            : this(null) {
        }
        public WpfChartLegendPropertyGridModel(WpfChartLegendModel legendModel)
            : base(null, legendModel) {
            // Both wrappers must exist before UpdateInternal runs, because UpdateInternal clears
            // and refills customItems.
            customItems = new CustomLegendItemPropertyGridModelCollection(ChartModel);
            optionsTitle = new WpfChartLegendTitleOptionsPropertyGridModel(ChartModel);
            UpdateInternal();
            changeDockTargetCommand = new ChangeLegendDockTargetCommand(ChartModel);
        }
        void UpdateTitle() {
            if (Legend.Title != null) {
                // Keeps the current wrapper while it still wraps the same LegendTitle object, and
                // builds a new one only when the legend's title object has been replaced. A null
                // title clears the wrapper.
                if (title == null || Legend.Title != title.Title) {
                    title = new WpfChartLegendTitlePropertyGridModel(LegendModel, Legend.Title);
                }
            } else {
                title = null;
            }
        }
        protected override void UpdateInternal() {
            base.UpdateInternal();
            // With no bound legend, the custom items and the title are left as they were.
            // Otherwise the custom item list is rebuilt from scratch, with one wrapper per entry
            // in Legend.CustomItems.
            if (Legend == null)
                return;
            customItems.Clear();
            foreach (var item in Legend.CustomItems) {
                customItems.Add(new WpfChartCustomLegendItemPropertyGridModel(ChartModel, item));
            }
            UpdateTitle();
        }
        protected override void UpdateCommands() {
            base.UpdateCommands();
            setPropertyCommand = new SetLegendPropertyCommand(ChartModel);
        }
        public override string ToString() {
            return LegendModel.Name;
        }
    }
}
