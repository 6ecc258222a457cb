// Stand-in for the chart designer's structure tree (the rest of the designer assembly that fragment 031 belongs to): a node per data
// model, kept in step with the models, with the base nodes for collections of chart parts.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Linq;
using System.Windows.Input;

namespace DevExpress.Charts.Designer.Native {
    public abstract class ChartTreeModel : INotifyPropertyChanged {
        readonly string baseName;
        readonly ChartModelElement dataModel;
        readonly ObservableCollection<ChartTreeModel> children = new ObservableCollection<ChartTreeModel>();
        ChartTreeModel parent;
        protected ChartTreeModel(string name, ChartModelElement dataModel, bool isItemVisibleInTree) {
            baseName = name;
            this.dataModel = dataModel;
            IsItemVisibleInTree = isItemVisibleInTree;
            if(dataModel != null) {
                dataModel.PropertyChanged += DataModelPropertyChanged;
                UpdateChildrenCollection(dataModel);
            }
            Glyph = GetGlyph();
            UpdateCommands();
        }
        public ChartModelElement DataModel { get { return dataModel; } }
        public ChartTreeModel Parent { get { return parent; } }
        protected string BaseName { get { return baseName; } }
        public string Name { get { return dataModel != null ? GetNameFromDataModel(dataModel) : baseName; } }
        public string Glyph { get; protected set; }
        public bool IsItemVisibleInTree { get; protected set; }
        public ObservableCollection<ChartTreeModel> Children { get { return children; } }
        public virtual bool IsSelectable { get { return true; } }
        public virtual bool NeedExpand { get { return true; } }
        public virtual bool IsVisible { get { return true; } }
        public bool CanDelete { get { return CanDeleted; } }
        protected virtual bool CanDeleted { get { return false; } }
        public virtual ICommand ToggleVisibleCommand { get { return null; } }
        public virtual ICommand AddCommand { get { return null; } }
        protected virtual string GetNameFromDataModel(ChartModelElement dataModel) { return baseName; }
        protected virtual string GetGlyph() { return null; }
        protected virtual void UpdateChildrenCollection(ChartModelElement dataModel) { }
        protected void UpdateCommands() {
            WpfChartModel chartModel = dataModel != null ? dataModel.ChartModel : null;
            if(chartModel != null) UpdateCommandsCore(chartModel);
        }
        protected virtual void UpdateCommandsCore(WpfChartModel chartModel) { }
        protected virtual void DataModelPropertyChanged(object sender, PropertyChangedEventArgs e) {
            UpdateChildrenCollection(dataModel);
            OnPropertyChanged("Name");
        }
        protected void AddChild(ChartTreeModel child) {
            child.parent = this;
            children.Add(child);
        }
        protected void InsertChild(int index, ChartTreeModel child) {
            child.parent = this;
            children.Insert(Math.Min(index, children.Count), child);
        }
        /// <summary>Keeps one child node for the model: none when the model is gone, a new one (made by add) when it has none yet.</summary>
        protected void SyncModel<T>(T model, Action<T> add) where T : ChartModelElement {
            SyncModel(model, null, m => add((T)m));
        }
        protected void SyncModel(ChartModelElement model, Type nodeType, Action<ChartModelElement> add) {
            foreach(ChartTreeModel stale in children.Where(c => c.dataModel != null && c.dataModel != model && (nodeType == null || nodeType.IsInstanceOfType(c)) && IsSameKind(c.dataModel, model)).ToList())
                children.Remove(stale);
            if(model == null) return;
            if(!children.Any(c => c.dataModel == model && (nodeType == null || nodeType.IsInstanceOfType(c))))
                add(model);
        }
        static bool IsSameKind(ChartModelElement a, ChartModelElement b) { return b != null && a.GetType() == b.GetType(); }
        /// <summary>The first node below this one for a model of the given type, of the given node type.</summary>
        protected ChartTreeModel FindChild(Type modelType, Type nodeType) {
            foreach(ChartTreeModel child in children) {
                if(child.dataModel != null && modelType.IsInstanceOfType(child.dataModel) && nodeType.IsInstanceOfType(child)) return child;
                ChartTreeModel found = child.FindChild(modelType, nodeType);
                if(found != null) return found;
            }
            return null;
        }
        /// <summary>The node of the given model, in this node and all below it.</summary>
        public ChartTreeModel FindRecursively(ChartModelElement model) {
            if(model == null) return null;
            if(dataModel == model) return this;
            foreach(ChartTreeModel child in children) {
                ChartTreeModel found = child.FindRecursively(model);
                if(found != null) return found;
            }
            return null;
        }
        public event PropertyChangedEventHandler PropertyChanged;
        protected void OnPropertyChanged(string propertyName) {
            PropertyChangedEventHandler handler = PropertyChanged;
            if(handler != null) handler(this, new PropertyChangedEventArgs(propertyName));
        }
        public override string ToString() { return Name; }
    }

    /// <summary>A node whose children are the items of a collection model, one node each, in the collection's order.</summary>
    public abstract class ChartTreeCollectionModel : ChartTreeModel {
        protected ChartTreeCollectionModel(string name, ChartElementCollectionModelBase dataModel) : base(name, dataModel, true) { }
        protected abstract ChartTreeModel CreateSubnode(ChartModelElement dataModel);
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            ChartElementCollectionModelBase collection = (ChartElementCollectionModelBase)dataModel;
            foreach(ChartTreeModel stale in Children.Where(c => !collection.ModelCollection.Contains(c.DataModel)).ToList())
                Children.Remove(stale);
            for(int i = 0; i < collection.ModelCollection.Count; i++) {
                ChartModelElement item = collection.ModelCollection[i];
                ChartTreeModel node = Children.FirstOrDefault(c => c.DataModel == item);
                if(node == null) InsertChild(i, CreateSubnode(item));
                else if(Children.IndexOf(node) != i) Children.Move(Children.IndexOf(node), Math.Min(i, Children.Count - 1));
            }
        }
    }

    public class ChartTreeSeriesModel : ChartTreeModel {
        public ChartTreeSeriesModel(WpfChartSeriesModel dataModel) : base(dataModel.Name, dataModel, true) { }
        protected override bool CanDeleted { get { return true; } }
        protected override string GetNameFromDataModel(ChartModelElement dataModel) { return ((WpfChartSeriesModel)dataModel).Name; }
        protected override string GetGlyph() { return GlyphUtils.GetSeriesGlyph(((WpfChartSeriesModel)DataModel).Series.GetType()); }
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartSeriesModel seriesModel = (WpfChartSeriesModel)dataModel;
            SyncModel(seriesModel.IndicatorCollectionModel, model => AddChild(new ChartTreeIndicatorCollectionModel(model, seriesModel.ChartModel)));
            SyncModel(seriesModel.TitleCollectionModel, model => AddChild(new ChartTitlesCollectionModel(model)));
        }
    }
    public class ChartTreeSeriesCollectionModel : ChartTreeCollectionModel {
        readonly WpfChartDiagramModel diagramModel;
        public ChartTreeSeriesCollectionModel(WpfChartSeriesCollectionModel dataModel, WpfChartDiagramModel diagramModel)
            : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeSeriesCollection), dataModel) {
            this.diagramModel = diagramModel;
        }
        public WpfChartDiagramModel DiagramModel { get { return diagramModel; } }
        /// <summary>The node type of series templates; a series made from a template is shown under its template.</summary>
        protected virtual Type SeriesTemplateModelType { get { return typeof(ChartTreeSeriesTemplateModel); } }
        protected virtual ChartTreeModel CreateSeriesTemplateModel(WpfChartSeriesModel seriesTemplateModel) { return new ChartTreeSeriesTemplateModel(seriesTemplateModel); }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            WpfChartSeriesModel seriesModel = (WpfChartSeriesModel)dataModel;
            return seriesModel.IsSeriesTemplate ? CreateSeriesTemplateModel(seriesModel) : new ChartTreeSeriesModel(seriesModel);
        }
        protected override string GetGlyph() { return "Tree/SeriesCollection"; }
    }
    public class ChartTitlesCollectionModel : ChartTreeCollectionModel {
        public ChartTitlesCollectionModel(WpfChartTitleCollectionModel dataModel) : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeTitleCollection), dataModel) { }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) { return new ChartTitleModel((WpfChartTitleModel)dataModel); }
        protected override string GetGlyph() { return "Tree/TitleCollection"; }
    }
    public class ChartTreeAnnotationsCollectionModel : ChartTreeCollectionModel {
        public ChartTreeAnnotationsCollectionModel(WpfChartAnnotationCollectionModel dataModel) : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeAnnotationCollection), dataModel) { }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) { return new ChartTreeAnnotationModel((WpfChartAnnotationModel)dataModel); }
        protected override string GetGlyph() { return "Tree/AnnotationCollection"; }
    }
    public class ChartTreeLegendCollectionModel : ChartTreeCollectionModel {
        public ChartTreeLegendCollectionModel(WpfChartLegendCollectionModel dataModel) : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeLegendCollection), dataModel) { }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) { return new ChartTreeLegendModel((WpfChartLegendModel)dataModel); }
        protected override string GetGlyph() { return "Tree/LegendCollection"; }
    }
    public class ChartTreeSecondaryAxisXCollectionModel : ChartTreeCollectionModel {
        readonly string glyph;
        public ChartTreeSecondaryAxisXCollectionModel(string name, string glyph, WpfChartSecondaryAxesCollectionModelX dataModel) : base(name, dataModel) {
            this.glyph = glyph;
            Glyph = glyph;
        }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) { return new ChartTreeAxisModel(string.Empty, glyph, false, (WpfChartAxisModel)dataModel); }
        protected override string GetGlyph() { return glyph; }
    }
    public class ChartTreeSecondaryAxisYCollectionModel : ChartTreeCollectionModel {
        readonly string glyph;
        public ChartTreeSecondaryAxisYCollectionModel(string name, string glyph, WpfChartSecondaryAxesCollectionModelY dataModel) : base(name, dataModel) {
            this.glyph = glyph;
            Glyph = glyph;
        }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) { return new ChartTreeAxisModel(string.Empty, glyph, false, (WpfChartAxisModel)dataModel); }
        protected override string GetGlyph() { return glyph; }
    }
}
