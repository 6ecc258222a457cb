/*
 * Base typed style and trigger wrappers for Diagram, which the 2D and circular diagram styles
 * inherit. Each member forwards to GetValue or SetValue with a Diagram dependency property and
 * typeof(Diagram). The style also offers a MarkupExtension _Source twin per property, routed
 * through GetSource_ and SetSource. The trigger wrapper has typed members only and adds three
 * properties the style lacks: CrosshairAxisLabelItems, CrosshairSeriesLabelItems and Series.
 * Annotations and the crosshair collections are hidden from designers, and the rest are grouped
 * under "Data" or "Elements".
 */
using System;
using System.Collections;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using DevExpress.Utils;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	#region
	/// <summary>
	/// GetTargetType returns Diagram. Derived styles override it to narrow the target, while the
	/// properties declared here keep pointing at the Diagram-owned dependency properties.
	/// </summary>
	public class DiagramStyle : ChartElementStyle {
		override protected Type GetTargetType() { return typeof(Diagram); }
		/// <summary>
		/// Hidden collection of Annotation objects. Assigning it replaces the whole collection
		/// instance handed to SetValue rather than adding annotations one by one.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(Diagram), "Annotations")]
		public ObservableCollection<Annotation> Annotations { get { return GetValue<ObservableCollection<Annotation>>(Diagram.AnnotationsProperty, typeof(Diagram)); } set { SetValue(Diagram.AnnotationsProperty, value); } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(Diagram), "Annotations")]
		public MarkupExtension Annotations_Source { get { return GetSource_(Diagram.AnnotationsProperty); } set { SetSource(Diagram.AnnotationsProperty, value); } }
		/// <summary>
		/// SeriesDataMember is a plain string forwarded as is. Null or empty strings pass through
		/// this wrapper unchanged.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(Diagram), "SeriesDataMember")
		]
		[Category("Data")]
		public string SeriesDataMember { get { return GetValue<string>(Diagram.SeriesDataMemberProperty, typeof(Diagram)); } set { SetValue(Diagram.SeriesDataMemberProperty, value); } }
		[DXTypedStyleDescription(typeof(Diagram), "SeriesDataMember")]
		[Category("Data")]
		public MarkupExtension SeriesDataMember_Source { get { return GetSource_(Diagram.SeriesDataMemberProperty); } set { SetSource(Diagram.SeriesDataMemberProperty, value); } }
		/// <summary>
		/// SeriesItemsSource, SeriesItemTemplate and SeriesItemTemplateSelector are grouped under
		/// "Elements". The wrapper only forwards each of them; choosing between a template and a
		/// selector is left to Diagram.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(Diagram), "SeriesItemsSource")
		]
		[Category("Elements")]
		public IEnumerable SeriesItemsSource { get { return GetValue<IEnumerable>(Diagram.SeriesItemsSourceProperty, typeof(Diagram)); } set { SetValue(Diagram.SeriesItemsSourceProperty, value); } }
		[DXTypedStyleDescription(typeof(Diagram), "SeriesItemsSource")]
		[Category("Elements")]
		public MarkupExtension SeriesItemsSource_Source { get { return GetSource_(Diagram.SeriesItemsSourceProperty); } set { SetSource(Diagram.SeriesItemsSourceProperty, value); } }
		[
		DXTypedStyleDescription(typeof(Diagram), "SeriesItemTemplate")
		]
		[Category("Elements")]
		public DataTemplate SeriesItemTemplate { get { return GetValue<DataTemplate>(Diagram.SeriesItemTemplateProperty, typeof(Diagram)); } set { SetValue(Diagram.SeriesItemTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(Diagram), "SeriesItemTemplate")]
		[Category("Elements")]
		public MarkupExtension SeriesItemTemplate_Source { get { return GetSource_(Diagram.SeriesItemTemplateProperty); } set { SetSource(Diagram.SeriesItemTemplateProperty, value); } }
		[
		DXTypedStyleDescription(typeof(Diagram), "SeriesItemTemplateSelector")
		]
		[Category("Elements")]
		public DataTemplateSelector SeriesItemTemplateSelector { get { return GetValue<DataTemplateSelector>(Diagram.SeriesItemTemplateSelectorProperty, typeof(Diagram)); } set { SetValue(Diagram.SeriesItemTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(Diagram), "SeriesItemTemplateSelector")]
		[Category("Elements")]
		public MarkupExtension SeriesItemTemplateSelector_Source { get { return GetSource_(Diagram.SeriesItemTemplateSelectorProperty); } set { SetSource(Diagram.SeriesItemTemplateSelectorProperty, value); } }
		/// <summary>
		/// SeriesTemplate is typed as Series, so a whole Series object is assigned as the value
		/// rather than a DataTemplate.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(Diagram), "SeriesTemplate")
		]
		[Category("Data")]
		public Series SeriesTemplate { get { return GetValue<Series>(Diagram.SeriesTemplateProperty, typeof(Diagram)); } set { SetValue(Diagram.SeriesTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(Diagram), "SeriesTemplate")]
		[Category("Data")]
		public MarkupExtension SeriesTemplate_Source { get { return GetSource_(Diagram.SeriesTemplateProperty); } set { SetSource(Diagram.SeriesTemplateProperty, value); } }
	}
	/// <summary>
	/// The trigger wrapper has no _Source members and no GetTargetType override. Its conditions are
	/// literal typed values for the same Diagram dependency properties the style uses.
	/// </summary>
	public class DiagramTriggerExtension : ChartElementTriggerExtension {
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(Diagram), "Annotations")]
		public ObservableCollection<Annotation> Annotations { get { return GetValue<ObservableCollection<Annotation>>(Diagram.AnnotationsProperty, typeof(Diagram)); } set { SetValue(Diagram.AnnotationsProperty, value); } }
		[
		DXTypedStyleDescription(typeof(Diagram), "SeriesDataMember")
		]
		[Category("Data")]
		public string SeriesDataMember { get { return GetValue<string>(Diagram.SeriesDataMemberProperty, typeof(Diagram)); } set { SetValue(Diagram.SeriesDataMemberProperty, value); } }
		[
		DXTypedStyleDescription(typeof(Diagram), "SeriesItemsSource")
		]
		[Category("Elements")]
		public IEnumerable SeriesItemsSource { get { return GetValue<IEnumerable>(Diagram.SeriesItemsSourceProperty, typeof(Diagram)); } set { SetValue(Diagram.SeriesItemsSourceProperty, value); } }
		[
		DXTypedStyleDescription(typeof(Diagram), "SeriesItemTemplate")
		]
		[Category("Elements")]
		public DataTemplate SeriesItemTemplate { get { return GetValue<DataTemplate>(Diagram.SeriesItemTemplateProperty, typeof(Diagram)); } set { SetValue(Diagram.SeriesItemTemplateProperty, value); } }
		[
		DXTypedStyleDescription(typeof(Diagram), "SeriesItemTemplateSelector")
		]
		[Category("Elements")]
		public DataTemplateSelector SeriesItemTemplateSelector { get { return GetValue<DataTemplateSelector>(Diagram.SeriesItemTemplateSelectorProperty, typeof(Diagram)); } set { SetValue(Diagram.SeriesItemTemplateSelectorProperty, value); } }
		[
		DXTypedStyleDescription(typeof(Diagram), "SeriesTemplate")
		]
		[Category("Data")]
		public Series SeriesTemplate { get { return GetValue<Series>(Diagram.SeriesTemplateProperty, typeof(Diagram)); } set { SetValue(Diagram.SeriesTemplateProperty, value); } }
		/// <summary>
		/// CrosshairAxisLabelItems and CrosshairSeriesLabelItems exist only on the trigger wrapper.
		/// They are hidden from designers and typed to their specific item classes.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(Diagram), "CrosshairAxisLabelItems")]
		public ObservableCollection<CrosshairAxisLabelItem> CrosshairAxisLabelItems { get { return GetValue<ObservableCollection<CrosshairAxisLabelItem>>(Diagram.CrosshairAxisLabelItemsProperty, typeof(Diagram)); } set { SetValue(Diagram.CrosshairAxisLabelItemsProperty, value); } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(Diagram), "CrosshairSeriesLabelItems")]
		public ObservableCollection<CrosshairSeriesLabelItem> CrosshairSeriesLabelItems { get { return GetValue<ObservableCollection<CrosshairSeriesLabelItem>>(Diagram.CrosshairSeriesLabelItemsProperty, typeof(Diagram)); } set { SetValue(Diagram.CrosshairSeriesLabelItemsProperty, value); } }
		/// <summary>
		/// Series is available only in triggers, typed as SeriesCollection and visible under
		/// "Elements", unlike the hidden crosshair collections above.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(Diagram), "Series")
		]
		[Category("Elements")]
		public SeriesCollection Series { get { return GetValue<SeriesCollection>(Diagram.SeriesProperty, typeof(Diagram)); } set { SetValue(Diagram.SeriesProperty, value); } }
	}
	#endregion
}
