/*
 * Exposes the dependency properties of PaneItemsControl to typed styles and triggers, on top of
 * what Diagram2DItemsControlStyle and Diagram2DItemsControlTriggerExtension already provide. The
 * style class declares fifteen properties, each as a pair. One half is a typed accessor that reads
 * through GetValue with typeof(PaneItemsControl) and writes through SetValue. The other is a
 * _Source accessor that keeps a markup extension for the same dependency property through
 * GetSource_ and SetSource. The trigger extension repeats the fifteen typed accessors with
 * identical keys and no _Source twins, so a new styleable property has to be added to both classes
 * to keep the lists in step.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class PaneItemsControlStyle : Diagram2DItemsControlStyle {
		/// <summary>
		/// Reports PaneItemsControl as the style's target; every GetValue call and description
		/// attribute below names the same type.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(PaneItemsControl); }
		/// <summary>
		/// AnnotationContainer is one of nine properties here typed as System.Windows.UIElement, so
		/// a style can assign any WPF element to it. The others are CrosshairContainer,
		/// LegendsContainer, MirrorControl, PaneContent, Pseudo3DBarSeriesContainer,
		/// Pseudo3DMirrorControl, ScaleBreaksContainerControl and SelectionControl.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "AnnotationContainer")]
		public System.Windows.UIElement AnnotationContainer { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.AnnotationContainerProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.AnnotationContainerProperty, value); } }
		/// <summary>
		/// Reads and writes AnnotationContainerProperty, the same key as the typed accessor above.
		/// It stores a markup extension, such as a binding, rather than an element.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "AnnotationContainer")]
		public System.Windows.Markup.MarkupExtension AnnotationContainer_Source { get { return GetSource_(PaneItemsControl.AnnotationContainerProperty); } set { SetSource(PaneItemsControl.AnnotationContainerProperty, value); } }
		/// <summary>
		/// AxisXScrollBarItem and AxisYScrollBarItem are typed as ScrollBarItem, so unlike the
		/// container properties they accept only that chart type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "AxisXScrollBarItem")]
		public ScrollBarItem AxisXScrollBarItem { get { return GetValue<ScrollBarItem>(PaneItemsControl.AxisXScrollBarItemProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.AxisXScrollBarItemProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "AxisXScrollBarItem")]
		public System.Windows.Markup.MarkupExtension AxisXScrollBarItem_Source { get { return GetSource_(PaneItemsControl.AxisXScrollBarItemProperty); } set { SetSource(PaneItemsControl.AxisXScrollBarItemProperty, value); } }
		/// <summary>
		/// Same shape as the AxisX pair but keyed on AxisYScrollBarItemProperty. If a copied pair
		/// kept the X key, a Y value would land on the X property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "AxisYScrollBarItem")]
		public ScrollBarItem AxisYScrollBarItem { get { return GetValue<ScrollBarItem>(PaneItemsControl.AxisYScrollBarItemProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.AxisYScrollBarItemProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "AxisYScrollBarItem")]
		public System.Windows.Markup.MarkupExtension AxisYScrollBarItem_Source { get { return GetSource_(PaneItemsControl.AxisYScrollBarItemProperty); } set { SetSource(PaneItemsControl.AxisYScrollBarItemProperty, value); } }
		/// <summary>
		/// CrosshairContainer takes a UIElement like AnnotationContainer, and its _Source twin
		/// below holds a markup extension under CrosshairContainerProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "CrosshairContainer")]
		public System.Windows.UIElement CrosshairContainer { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.CrosshairContainerProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.CrosshairContainerProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "CrosshairContainer")]
		public System.Windows.Markup.MarkupExtension CrosshairContainer_Source { get { return GetSource_(PaneItemsControl.CrosshairContainerProperty); } set { SetSource(PaneItemsControl.CrosshairContainerProperty, value); } }
		/// <summary>
		/// LegendsContainer is another UIElement-valued property, read and written under
		/// LegendsContainerProperty by both accessors of the pair.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "LegendsContainer")]
		public System.Windows.UIElement LegendsContainer { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.LegendsContainerProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.LegendsContainerProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "LegendsContainer")]
		public System.Windows.Markup.MarkupExtension LegendsContainer_Source { get { return GetSource_(PaneItemsControl.LegendsContainerProperty); } set { SetSource(PaneItemsControl.LegendsContainerProperty, value); } }
		/// <summary>
		/// MirrorControl is separate from Pseudo3DMirrorControl further down. Each pair uses its
		/// own dependency property key, so styling one leaves the other untouched.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "MirrorControl")]
		public System.Windows.UIElement MirrorControl { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.MirrorControlProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.MirrorControlProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "MirrorControl")]
		public System.Windows.Markup.MarkupExtension MirrorControl_Source { get { return GetSource_(PaneItemsControl.MirrorControlProperty); } set { SetSource(PaneItemsControl.MirrorControlProperty, value); } }
		/// <summary>
		/// Pane is the only property here typed as the chart's Pane class. The description
		/// attribute and both accessors refer to PaneItemsControl.PaneProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "Pane")]
		public Pane Pane { get { return GetValue<Pane>(PaneItemsControl.PaneProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.PaneProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "Pane")]
		public System.Windows.Markup.MarkupExtension Pane_Source { get { return GetSource_(PaneItemsControl.PaneProperty); } set { SetSource(PaneItemsControl.PaneProperty, value); } }
		/// <summary>
		/// PaneContent is typed as UIElement, not Pane, so it takes an element while Pane above
		/// takes the pane object itself.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "PaneContent")]
		public System.Windows.UIElement PaneContent { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.PaneContentProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.PaneContentProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "PaneContent")]
		public System.Windows.Markup.MarkupExtension PaneContent_Source { get { return GetSource_(PaneItemsControl.PaneContentProperty); } set { SetSource(PaneItemsControl.PaneContentProperty, value); } }
		/// <summary>
		/// PaneItems holds an ObservableCollection of object, so items of any type pass the type
		/// check. SeriesLabelItems and TotalLabelItems below use collections with narrower element
		/// types.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "PaneItems")]
		public System.Collections.ObjectModel.ObservableCollection<object> PaneItems { get { return GetValue<System.Collections.ObjectModel.ObservableCollection<object>>(PaneItemsControl.PaneItemsProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.PaneItemsProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "PaneItems")]
		public System.Windows.Markup.MarkupExtension PaneItems_Source { get { return GetSource_(PaneItemsControl.PaneItemsProperty); } set { SetSource(PaneItemsControl.PaneItemsProperty, value); } }
		/// <summary>
		/// Pseudo3DBarSeriesContainer and the Pseudo3DMirrorControl pair after it take UIElement
		/// values like the other containers, each under its own dependency property key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "Pseudo3DBarSeriesContainer")]
		public System.Windows.UIElement Pseudo3DBarSeriesContainer { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.Pseudo3DBarSeriesContainerProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.Pseudo3DBarSeriesContainerProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "Pseudo3DBarSeriesContainer")]
		public System.Windows.Markup.MarkupExtension Pseudo3DBarSeriesContainer_Source { get { return GetSource_(PaneItemsControl.Pseudo3DBarSeriesContainerProperty); } set { SetSource(PaneItemsControl.Pseudo3DBarSeriesContainerProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "Pseudo3DMirrorControl")]
		public System.Windows.UIElement Pseudo3DMirrorControl { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.Pseudo3DMirrorControlProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.Pseudo3DMirrorControlProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "Pseudo3DMirrorControl")]
		public System.Windows.Markup.MarkupExtension Pseudo3DMirrorControl_Source { get { return GetSource_(PaneItemsControl.Pseudo3DMirrorControlProperty); } set { SetSource(PaneItemsControl.Pseudo3DMirrorControlProperty, value); } }
		/// <summary>
		/// ScaleBreaksContainerControl is UIElement-valued and keyed on
		/// ScaleBreaksContainerControlProperty in the getter, the setter and the _Source twin.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "ScaleBreaksContainerControl")]
		public System.Windows.UIElement ScaleBreaksContainerControl { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.ScaleBreaksContainerControlProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.ScaleBreaksContainerControlProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "ScaleBreaksContainerControl")]
		public System.Windows.Markup.MarkupExtension ScaleBreaksContainerControl_Source { get { return GetSource_(PaneItemsControl.ScaleBreaksContainerControlProperty); } set { SetSource(PaneItemsControl.ScaleBreaksContainerControlProperty, value); } }
		/// <summary>
		/// SelectionControl is the last UIElement-valued property in the list and follows the same
		/// value and _Source pairing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "SelectionControl")]
		public System.Windows.UIElement SelectionControl { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.SelectionControlProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.SelectionControlProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "SelectionControl")]
		public System.Windows.Markup.MarkupExtension SelectionControl_Source { get { return GetSource_(PaneItemsControl.SelectionControlProperty); } set { SetSource(PaneItemsControl.SelectionControlProperty, value); } }
		/// <summary>
		/// SeriesLabelItems narrows its collection to SeriesLabelItem. A style can assign only an
		/// ObservableCollection of that element type, not the object-typed collection that
		/// PaneItems uses.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "SeriesLabelItems")]
		public System.Collections.ObjectModel.ObservableCollection<SeriesLabelItem> SeriesLabelItems { get { return GetValue<System.Collections.ObjectModel.ObservableCollection<SeriesLabelItem>>(PaneItemsControl.SeriesLabelItemsProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.SeriesLabelItemsProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "SeriesLabelItems")]
		public System.Windows.Markup.MarkupExtension SeriesLabelItems_Source { get { return GetSource_(PaneItemsControl.SeriesLabelItemsProperty); } set { SetSource(PaneItemsControl.SeriesLabelItemsProperty, value); } }
		/// <summary>
		/// TotalLabelItems takes an ObservableCollection of StackedBarTotalLabelItem. It closes the
		/// style's fifteen pairs, which run in alphabetical order of property name.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "TotalLabelItems")]
		public System.Collections.ObjectModel.ObservableCollection<StackedBarTotalLabelItem> TotalLabelItems { get { return GetValue<System.Collections.ObjectModel.ObservableCollection<StackedBarTotalLabelItem>>(PaneItemsControl.TotalLabelItemsProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.TotalLabelItemsProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "TotalLabelItems")]
		public System.Windows.Markup.MarkupExtension TotalLabelItems_Source { get { return GetSource_(PaneItemsControl.TotalLabelItemsProperty); } set { SetSource(PaneItemsControl.TotalLabelItemsProperty, value); } }
	}
	/// <summary>
	/// Trigger counterpart of PaneItemsControlStyle, with the same fifteen typed properties in the
	/// same order and with the same dependency property keys. It has none of the _Source accessors,
	/// so values here are given directly rather than through a markup extension.
	/// </summary>
	public class PaneItemsControlTriggerExtension : Diagram2DItemsControlTriggerExtension {
		/// <summary>
		/// Each getter passes typeof(PaneItemsControl) to GetValue, as the style class does, so a
		/// trigger and a style reach the same property definition.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "AnnotationContainer")]
		public System.Windows.UIElement AnnotationContainer { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.AnnotationContainerProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.AnnotationContainerProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "AxisXScrollBarItem")]
		public ScrollBarItem AxisXScrollBarItem { get { return GetValue<ScrollBarItem>(PaneItemsControl.AxisXScrollBarItemProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.AxisXScrollBarItemProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "AxisYScrollBarItem")]
		public ScrollBarItem AxisYScrollBarItem { get { return GetValue<ScrollBarItem>(PaneItemsControl.AxisYScrollBarItemProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.AxisYScrollBarItemProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "CrosshairContainer")]
		public System.Windows.UIElement CrosshairContainer { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.CrosshairContainerProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.CrosshairContainerProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "LegendsContainer")]
		public System.Windows.UIElement LegendsContainer { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.LegendsContainerProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.LegendsContainerProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "MirrorControl")]
		public System.Windows.UIElement MirrorControl { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.MirrorControlProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.MirrorControlProperty, value); } }
		/// <summary>
		/// Pane keeps the Pane type here too, so a type change on the control's PaneProperty has to
		/// be mirrored in both classes.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "Pane")]
		public Pane Pane { get { return GetValue<Pane>(PaneItemsControl.PaneProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.PaneProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "PaneContent")]
		public System.Windows.UIElement PaneContent { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.PaneContentProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.PaneContentProperty, value); } }
		/// <summary>
		/// The three collection properties keep their element types in the trigger extension:
		/// object for PaneItems, and SeriesLabelItem and StackedBarTotalLabelItem for the two label
		/// lists.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "PaneItems")]
		public System.Collections.ObjectModel.ObservableCollection<object> PaneItems { get { return GetValue<System.Collections.ObjectModel.ObservableCollection<object>>(PaneItemsControl.PaneItemsProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.PaneItemsProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "Pseudo3DBarSeriesContainer")]
		public System.Windows.UIElement Pseudo3DBarSeriesContainer { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.Pseudo3DBarSeriesContainerProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.Pseudo3DBarSeriesContainerProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "Pseudo3DMirrorControl")]
		public System.Windows.UIElement Pseudo3DMirrorControl { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.Pseudo3DMirrorControlProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.Pseudo3DMirrorControlProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "ScaleBreaksContainerControl")]
		public System.Windows.UIElement ScaleBreaksContainerControl { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.ScaleBreaksContainerControlProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.ScaleBreaksContainerControlProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "SelectionControl")]
		public System.Windows.UIElement SelectionControl { get { return GetValue<System.Windows.UIElement>(PaneItemsControl.SelectionControlProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.SelectionControlProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "SeriesLabelItems")]
		public System.Collections.ObjectModel.ObservableCollection<SeriesLabelItem> SeriesLabelItems { get { return GetValue<System.Collections.ObjectModel.ObservableCollection<SeriesLabelItem>>(PaneItemsControl.SeriesLabelItemsProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.SeriesLabelItemsProperty, value); } }
		/// <summary>
		/// Last trigger property; the list ends where the style's does, and each class has every
		/// property the other has.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaneItemsControl), "TotalLabelItems")]
		public System.Collections.ObjectModel.ObservableCollection<StackedBarTotalLabelItem> TotalLabelItems { get { return GetValue<System.Collections.ObjectModel.ObservableCollection<StackedBarTotalLabelItem>>(PaneItemsControl.TotalLabelItemsProperty, typeof(PaneItemsControl)); } set { SetValue(PaneItemsControl.TotalLabelItemsProperty, value); } }
	}
}
