/*
 * Generates map layers and legends on an attached MapControl from two bound item sources. On a
 * source change, the source is wrapped in an observable converter that passes items through
 * unchanged and handed to a shared items-behavior helper, which builds one element per item into
 * the map's Layers or Legends with the matching style, template or selector. A style, template or
 * selector change regenerates through the same helper. After legends are generated, each legend
 * whose data context reports a layer type is linked to the first map layer reporting that type, so
 * only layers present at that moment are linked.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System.Collections;
    using System.Collections.Generic;
    using System.Collections.ObjectModel;
    using System.Linq;
    using System.Windows;
    using System.Windows.Controls;
    using DevExpress.Mvvm.Native;
    using DevExpress.Mvvm.UI.Interactivity;
    using DevExpress.Mvvm.UI.Native;
    using DevExpress.Xpf.Bars.Native;
    using DevExpress.Xpf.Core;
    using DevExpress.Xpf.Core.Native;
    using DevExpress.Xpf.Map;

    public class MapItemElementGenerator : Behavior<MapControl> {
        public static readonly DependencyProperty LayersSourceProperty;
        public static readonly DependencyProperty LayerStyleProperty;
        public static readonly DependencyProperty LayerTemplateProperty;
        public static readonly DependencyProperty LayerTemplateSelectorProperty;
        public static readonly DependencyProperty LegendsSourceProperty;
        public static readonly DependencyProperty LegendStyleProperty;
        public static readonly DependencyProperty LegendTemplateProperty;
        public static readonly DependencyProperty LegendTemplateSelectorProperty;
        /// <summary>
        /// Private property of the layers helper's type, passed to every layer source and template
        /// call so they all address the same helper slot.
        /// </summary>
        [IgnoreDependencyPropertiesConsistencyChecker]
        static readonly DependencyProperty LayersAttachedBehaviorProperty = DependencyProperty.Register("LayersAttachedBehavior",
            typeof(ItemsAttachedBehaviorCore<MapItemElementGenerator, VectorLayer>), typeof(MapItemElementGenerator), new PropertyMetadata(null));
        /// <summary>
        /// Same role as the layers slot, for the legends helper.
        /// </summary>
        [IgnoreDependencyPropertiesConsistencyChecker]
        static readonly DependencyProperty LegendsAttachedBehaviorProperty = DependencyProperty.Register("LegendsAttachedBehavior",
            typeof(ItemsAttachedBehaviorCore<MapItemElementGenerator, ItemsLayerLegend>), typeof(MapItemElementGenerator), new PropertyMetadata(null));
        /// <summary>
        /// Backing field for Layers, created on first read; generation writes to the map's own
        /// Layers collection, not to this one.
        /// </summary>
        ObservableCollection<VectorLayer> layers;
        ObservableCollection<ItemsLayerLegend> legends;

        /// <summary>
        /// Registers the eight public properties, each defaulting to null; a source change goes to
        /// its source handler, while style, template and selector changes all go to the template
        /// handler of the same kind.
        /// </summary>
        static MapItemElementGenerator() {
            DependencyPropertyRegistrator<MapItemElementGenerator>.New()
                .Register<IEnumerable>(
                    d => d.LayersSource, out LayersSourceProperty, null,
                    (MapItemElementGenerator d, DependencyPropertyChangedEventArgs e) => d.OnLayersSourceChanged(e))
                .Register<Style>(
                    d => d.LayerStyle, out LayerStyleProperty, null,
                    (MapItemElementGenerator d, DependencyPropertyChangedEventArgs e) => d.OnLayerTemplatePropertyChanged(e))
                .Register<DataTemplate>(
                    d => d.LayerTemplate, out LayerTemplateProperty, null,
                    (MapItemElementGenerator d, DependencyPropertyChangedEventArgs e) => d.OnLayerTemplatePropertyChanged(e))
                .Register<DataTemplateSelector>(
                    d => d.LayerTemplateSelector, out LayerTemplateSelectorProperty, null,
                    (MapItemElementGenerator d, DependencyPropertyChangedEventArgs e) => d.OnLayerTemplatePropertyChanged(e))
                .Register<IEnumerable>(
                    d => d.LegendsSource, out LegendsSourceProperty, null,
                    (MapItemElementGenerator d, DependencyPropertyChangedEventArgs e) => d.OnLegendsSourceChanged(e))
                .Register<Style>(
                    d => d.LegendStyle, out LegendStyleProperty, null,
                    (MapItemElementGenerator d, DependencyPropertyChangedEventArgs e) => d.OnLegendTemplatePropertyChanged(e))
                .Register<DataTemplate>(
                    d => d.LegendTemplate, out LegendTemplateProperty, null,
                    (MapItemElementGenerator d, DependencyPropertyChangedEventArgs e) => d.OnLegendTemplatePropertyChanged(e))
                .Register<DataTemplateSelector>(
                    d => d.LegendTemplateSelector, out LegendTemplateSelectorProperty, null,
                    (MapItemElementGenerator d, DependencyPropertyChangedEventArgs e) => d.OnLegendTemplatePropertyChanged(e));
        }

        public ObservableCollection<VectorLayer> Layers {
            get { return layers ?? (layers = new ObservableCollection<VectorLayer>()); }
        }
        public IEnumerable LayersSource {
            get { return (IEnumerable)GetValue(LayersSourceProperty); }
            set { SetValue(LayersSourceProperty, value); }
        }
        public Style LayerStyle {
            get { return (Style)GetValue(LayerStyleProperty); }
            set { SetValue(LayerStyleProperty, value); }
        }
        public DataTemplate LayerTemplate {
            get { return (DataTemplate)GetValue(LayerTemplateProperty); }
            set { SetValue(LayerTemplateProperty, value); }
        }
        public DataTemplateSelector LayerTemplateSelector {
            get { return (DataTemplateSelector)GetValue(LayerTemplateSelectorProperty); }
            set { SetValue(LayerTemplateSelectorProperty, value); }
        }
        public ObservableCollection<ItemsLayerLegend> Legends {
            get { return legends ?? (legends = new ObservableCollection<ItemsLayerLegend>()); }
        }
        public IEnumerable LegendsSource {
            get { return (IEnumerable)GetValue(LegendsSourceProperty); }
            set { SetValue(LegendsSourceProperty, value); }
        }
        public Style LegendStyle {
            get { return (Style)GetValue(LegendStyleProperty); }
            set { SetValue(LegendStyleProperty, value); }
        }
        public DataTemplate LegendTemplate {
            get { return (DataTemplate)GetValue(LegendTemplateProperty); }
            set { SetValue(LegendTemplateProperty, value); }
        }
        public DataTemplateSelector LegendTemplateSelector {
            get { return (DataTemplateSelector)GetValue(LegendTemplateSelectorProperty); }
            set { SetValue(LegendTemplateSelectorProperty, value); }
        }

        protected override void OnAttached() {
            base.OnAttached();
        }
        protected override void OnDetaching() {
            base.OnDetaching();
        }

        void OnLayersSourceChanged(DependencyPropertyChangedEventArgs e) {
            // Without an attached map there is no Layers collection to fill, so the change is
            // ignored.
            if(AssociatedObject == null) {
                return;
            }
            // The converter with an identity selector mirrors the new source as an observable
            // collection; a null or non-enumerable value gives a null Source.
            ObservableCollectionConverter<object, object> source = new ObservableCollectionConverter<object, object>();
            source.Source = e.NewValue as IEnumerable;
            source.Selector = item => item;
            // Rebuilds the event arguments with the converter as the new value, keeping the
            // property and old value, so the helper works on the converter instead of the raw
            // source.
            DependencyPropertyChangedEventArgs args = new DependencyPropertyChangedEventArgs(e.Property, e.OldValue, source);
            // Generates into the map's Layers, creating each element as a new VectorLayer.
            ItemsAttachedBehaviorCore<MapItemElementGenerator, VectorLayer>.OnItemsSourcePropertyChanged(this,
                args,
                LayersAttachedBehaviorProperty, LayerTemplateProperty, LayerTemplateSelectorProperty, LayerStyleProperty,
                x => x.AssociatedObject.Layers,
                x => new VectorLayer(),
                null, null, null, null,
                true, true, null, false);
        }
        /// <summary>
        /// Regenerates layers through the same helper slot when a layer style, template or selector
        /// changes.
        /// </summary>
        void OnLayerTemplatePropertyChanged(DependencyPropertyChangedEventArgs e) {
            if(AssociatedObject == null) {
                return;
            }
            ItemsAttachedBehaviorCore<MapItemElementGenerator, VectorLayer>.OnItemsGeneratorTemplatePropertyChanged(this, e, LayersAttachedBehaviorProperty);
        }

        void OnLegendsSourceChanged(DependencyPropertyChangedEventArgs e) {
            if(AssociatedObject == null) {
                return;
            }
            ObservableCollectionConverter<object, object> source = new ObservableCollectionConverter<object, object>();
            source.Source = e.NewValue as IEnumerable;
            source.Selector = item => item;
            DependencyPropertyChangedEventArgs args = new DependencyPropertyChangedEventArgs(e.Property, e.OldValue, source);
            // Same generation as for layers, but into the map's Legends, and the element factory
            // returns null instead of building an element.
            ItemsAttachedBehaviorCore<MapItemElementGenerator, ItemsLayerLegend>.OnItemsSourcePropertyChanged(this,
                args,
                LegendsAttachedBehaviorProperty, LegendTemplateProperty, LegendTemplateSelectorProperty, LegendStyleProperty,
                x => x.AssociatedObject.Legends,
                x => null,
                null, null, null, null,
                true, true, null, false);
            // Runs after generation so the new legends are included; it only sees layers already
            // on the map.
            foreach(MapLegendBase mapLegend in AssociatedObject.Legends) {
                IMapLayerTypeProvider mapLayerTypeProvider;
                // Legends whose data context does not implement IMapLayerTypeProvider keep their
                // current Layer.
                mapLayerTypeProvider = mapLegend.DataContext as IMapLayerTypeProvider;
                if(mapLayerTypeProvider != null) {
                    // May be null when no layer matches; Do then assigns that null, and only when
                    // the legend is an ItemsLayerLegend.
                    VectorLayer layer = GetVectorLayerFromLayerType(mapLayerTypeProvider.LayerType);
                    (mapLegend as ItemsLayerLegend).Do(x => x.Layer = layer);
                }
            }
        }
        /// <summary>
        /// Returns the first map layer whose data context reports the given type, or null if none
        /// does or that first match is not a VectorLayer. Layers without a provider data context
        /// count as non-matching through Return's false fallback. Example: data contexts of types
        /// A, B, B and a request for B return the second layer.
        /// </summary>
        VectorLayer GetVectorLayerFromLayerType(MapLayerType layerType) {
            LayerBase first = AssociatedObject.Layers
                .Where(x => (x.DataContext as IMapLayerTypeProvider).Return(y => y.LayerType == layerType, () => false))
                .FirstOrDefault();
            return first as VectorLayer;
        }
        /// <summary>
        /// Legend counterpart of the layer template handler, using the legends helper slot.
        /// </summary>
        void OnLegendTemplatePropertyChanged(DependencyPropertyChangedEventArgs e) {
            if(AssociatedObject == null) {
                return;
            }
            ItemsAttachedBehaviorCore<MapItemElementGenerator, ItemsLayerLegend>.OnItemsGeneratorTemplatePropertyChanged(this, e, LegendsAttachedBehaviorProperty);
        }

    }
}
