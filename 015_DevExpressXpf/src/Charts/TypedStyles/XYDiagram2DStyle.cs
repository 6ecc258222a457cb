/*
 * Exposes the dependency properties and two events of XYDiagram2D as strongly typed members of a
 * style class derived from Diagram2DStyle, so a style can be written against the diagram's own
 * property names and types. Each property comes as a pair. The typed member reads through
 * GetValue<T>, passing the XYDiagram2D dependency property and typeof(XYDiagram2D), and writes
 * through SetValue. Its _Source twin carries a MarkupExtension for the same key through GetSource_
 * and SetSource. The class declares no fields, and every accessor hands off to methods not defined
 * here. The Scroll and Zoom events forward subscriptions to AddHandler and RemoveHandler under the
 * diagram's event identifiers.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    /// <summary>
    /// Declares no fields. Each member passes straight through to a static property or event field
    /// on XYDiagram2D, so renaming or removing one of those fields on the diagram breaks the
    /// matching pair here at compile time rather than at run time.
    /// </summary>
    public class XYDiagram2DStyle : Diagram2DStyle {
        /// <summary>
        /// Reports XYDiagram2D as the target type. Every accessor below also passes
        /// typeof(XYDiagram2D) and reads keys from XYDiagram2D. Pointing this at another type
        /// without changing them would leave the style naming one type while reading keys declared
        /// on another.
        /// </summary>
        protected override Type GetTargetType() { return typeof(XYDiagram2D); }
    
        #region AllowSeriesBitmapCaching
    
        /// <summary>
        /// Gets or sets whether the chart is cached as a bitmap while panning and zooming.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "AllowSeriesBitmapCaching")]
        [System.ComponentModel.Category("Behavior")]
        public bool AllowSeriesBitmapCaching {
            // The generic argument fixes the CLR type handed back to callers, so keep it the same
            // as the type the XYDiagram2D property holds. The second argument repeats the owner
            // type that GetTargetType returns.
            get { return this.GetValue<bool>(XYDiagram2D.AllowSeriesBitmapCachingProperty, typeof(XYDiagram2D)); }
            // Uses the same key as the getter. Both accessors must name the same XYDiagram2D
            // field, or the pair would read one property and write another.
            set { SetValue(XYDiagram2D.AllowSeriesBitmapCachingProperty, value); }
        }

        /// <summary>
        /// This _Source twin takes a MarkupExtension, such as a Binding or a resource reference,
        /// for the same key instead of a literal bool. It repeats the typed member's attributes, so
        /// both appear under Behavior.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "AllowSeriesBitmapCaching")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension AllowSeriesBitmapCaching_Source {
            // GetSource_ takes only the key. No owner type or generic argument is passed, because
            // the return type is fixed as MarkupExtension.
            get { return GetSource_(XYDiagram2D.AllowSeriesBitmapCachingProperty); }
            // Setting both this and AllowSeriesBitmapCaching addresses one key twice, once through
            // SetValue and once through SetSource. This class neither orders nor merges the two.
            set { SetSource(XYDiagram2D.AllowSeriesBitmapCachingProperty, value); }
        }
    
        #endregion
    
        #region AxisX
    
        /// <summary>
        /// Gets or sets the horizontal axis of the XY-Diagram.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "AxisX")]
        [System.ComponentModel.Category("Elements")]
        public AxisX2D AxisX {
            // Typed as AxisX2D, so only that type or a subclass can be assigned through this
            // member. The _Source twin accepts any MarkupExtension, and its result type is not
            // checked here.
            get { return this.GetValue<AxisX2D>(XYDiagram2D.AxisXProperty, typeof(XYDiagram2D)); }
            // Adds no null or type check of its own; whatever is assigned goes to SetValue as is.
            set { SetValue(XYDiagram2D.AxisXProperty, value); }
        }

        /// <summary>
        /// Lets AxisX come from a markup extension instead. It shares the Elements category with
        /// the typed member.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "AxisX")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Markup.MarkupExtension AxisX_Source {
            get { return GetSource_(XYDiagram2D.AxisXProperty); }
            set { SetSource(XYDiagram2D.AxisXProperty, value); }
        }
    
        #endregion
    
        #region AxisY
    
        /// <summary>
        /// Gets or sets the vertical axis of the XY-Diagram.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "AxisY")]
        [System.ComponentModel.Category("Elements")]
        public AxisY2D AxisY {
            // Mirrors AxisX with AxisY2D and XYDiagram2D.AxisYProperty. Copying a pair to add
            // another axis means changing the type, the key in all four accessors, and the name
            // string in both attributes.
            get { return this.GetValue<AxisY2D>(XYDiagram2D.AxisYProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.AxisYProperty, value); }
        }

        /// <summary>
        /// The MarkupExtension route for the vertical axis, keyed by AxisYProperty just like the
        /// typed getter and setter above.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "AxisY")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Markup.MarkupExtension AxisY_Source {
            get { return GetSource_(XYDiagram2D.AxisYProperty); }
            set { SetSource(XYDiagram2D.AxisYProperty, value); }
        }
    
        #endregion
    
        #region BarDistance
    
        /// <summary>
        /// Gets or sets the distance between neighboring bars or bar groups in series points.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "BarDistance")]
        [System.ComponentModel.Category("Behavior")]
        public double BarDistance {
            // Typed double, so fractional distances can be assigned. The getter reads under
            // BarDistanceProperty, which is a separate key from BarDistanceFixedProperty.
            get { return this.GetValue<double>(XYDiagram2D.BarDistanceProperty, typeof(XYDiagram2D)); }
            // Does no range check, so negative, infinite or NaN values reach SetValue unchanged.
            set { SetValue(XYDiagram2D.BarDistanceProperty, value); }
        }

        /// <summary>
        /// Binding or resource form of BarDistance, grouped under Behavior with it.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "BarDistance")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension BarDistance_Source {
            get { return GetSource_(XYDiagram2D.BarDistanceProperty); }
            set { SetSource(XYDiagram2D.BarDistanceProperty, value); }
        }
    
        #endregion
    
        #region BarDistanceFixed
    
        /// <summary>
        /// This pair has no summary. It sits beside BarDistance in Behavior but is typed int, so
        /// only whole numbers can be assigned. Like BarDistance, it passes values to SetValue
        /// without any range check.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "BarDistanceFixed")]
        [System.ComponentModel.Category("Behavior")]
        public int BarDistanceFixed {
            // Reads as int under BarDistanceFixedProperty. A caller holding a double must convert
            // it before assigning, because C# does not narrow double to int implicitly.
            get { return this.GetValue<int>(XYDiagram2D.BarDistanceFixedProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.BarDistanceFixedProperty, value); }
        }

        /// <summary>
        /// Extension form of BarDistanceFixed. A binding here is not limited to int by this
        /// member's signature.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "BarDistanceFixed")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension BarDistanceFixed_Source {
            get { return GetSource_(XYDiagram2D.BarDistanceFixedProperty); }
            set { SetSource(XYDiagram2D.BarDistanceFixedProperty, value); }
        }
    
        #endregion
    
        #region CrosshairBorderBrush
    
        /// <summary>
        /// Gets or sets the border brush of the crosshair label.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairBorderBrush")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Media.Brush CrosshairBorderBrush {
            // Browsable(false) hides this from property grids and EditorBrowsable(Never) hides it
            // from IntelliSense. It is still public, so XAML and code can set it. The Brush is
            // read with GetValue<Brush>, like the visible members.
            get { return this.GetValue<System.Windows.Media.Brush>(XYDiagram2D.CrosshairBorderBrushProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.CrosshairBorderBrushProperty, value); }
        }

        /// <summary>
        /// The hidden _Source twin repeats both hiding attributes, so the pair stays out of
        /// designers together.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairBorderBrush")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension CrosshairBorderBrush_Source {
            get { return GetSource_(XYDiagram2D.CrosshairBorderBrushProperty); }
            set { SetSource(XYDiagram2D.CrosshairBorderBrushProperty, value); }
        }
    
        #endregion
    
        #region CrosshairEmptySeriesLabelTemplate
    
        /// <summary>
        /// Gets or sets the data template used to display crosshair lines for axes and series labels, if there is no series on the specific pane.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairEmptySeriesLabelTemplate")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.DataTemplate CrosshairEmptySeriesLabelTemplate {
            // Holds the DataTemplate meant for panes without series. It is keyed separately from
            // CrosshairSeriesLabelTemplate, so setting one leaves the other untouched.
            get { return this.GetValue<System.Windows.DataTemplate>(XYDiagram2D.CrosshairEmptySeriesLabelTemplateProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.CrosshairEmptySeriesLabelTemplateProperty, value); }
        }

        /// <summary>
        /// Hidden like its typed twin. It carries a MarkupExtension for the empty-series template
        /// key.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairEmptySeriesLabelTemplate")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension CrosshairEmptySeriesLabelTemplate_Source {
            get { return GetSource_(XYDiagram2D.CrosshairEmptySeriesLabelTemplateProperty); }
            set { SetSource(XYDiagram2D.CrosshairEmptySeriesLabelTemplateProperty, value); }
        }
    
        #endregion
    
        #region CrosshairPopupBackground
    
        /// <summary>
        /// Gets or sets the brush used to fill the area occupied by crosshair lines and series labels.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairPopupBackground")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Media.Brush CrosshairPopupBackground {
            // One of several hidden crosshair brushes, each under its own XYDiagram2D key. This
            // class applies no defaults between them.
            get { return this.GetValue<System.Windows.Media.Brush>(XYDiagram2D.CrosshairPopupBackgroundProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.CrosshairPopupBackgroundProperty, value); }
        }

        /// <summary>
        /// Lets the popup background come from a resource or binding while staying out of property
        /// grids.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairPopupBackground")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension CrosshairPopupBackground_Source {
            get { return GetSource_(XYDiagram2D.CrosshairPopupBackgroundProperty); }
            set { SetSource(XYDiagram2D.CrosshairPopupBackgroundProperty, value); }
        }
    
        #endregion
    
        #region CrosshairSeriesLabelForeground
    
        /// <summary>
        /// Gets or sets the foreground of all series labels displayed by the diagram.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairSeriesLabelForeground")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Media.Brush CrosshairSeriesLabelForeground {
            // A Brush typed member, read and written under CrosshairSeriesLabelForegroundProperty.
            // It adds no null check on assignment.
            get { return this.GetValue<System.Windows.Media.Brush>(XYDiagram2D.CrosshairSeriesLabelForegroundProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.CrosshairSeriesLabelForegroundProperty, value); }
        }

        /// <summary>
        /// Extension form of the series label foreground, hidden from designers like the rest of
        /// the crosshair pairs.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairSeriesLabelForeground")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension CrosshairSeriesLabelForeground_Source {
            get { return GetSource_(XYDiagram2D.CrosshairSeriesLabelForegroundProperty); }
            set { SetSource(XYDiagram2D.CrosshairSeriesLabelForegroundProperty, value); }
        }
    
        #endregion
    
        #region CrosshairSeriesLabelTemplate
    
        /// <summary>
        /// Gets or sets the data template used to display crosshair lines for axes and series labels.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairSeriesLabelTemplate")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.DataTemplate CrosshairSeriesLabelTemplate {
            // The series label template is stored independently of the empty-series template
            // above. Which one the diagram shows is not decided in this class.
            get { return this.GetValue<System.Windows.DataTemplate>(XYDiagram2D.CrosshairSeriesLabelTemplateProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.CrosshairSeriesLabelTemplateProperty, value); }
        }

        /// <summary>
        /// Carries a MarkupExtension for CrosshairSeriesLabelTemplateProperty, with the same hiding
        /// attributes as its typed twin.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairSeriesLabelTemplate")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension CrosshairSeriesLabelTemplate_Source {
            get { return GetSource_(XYDiagram2D.CrosshairSeriesLabelTemplateProperty); }
            set { SetSource(XYDiagram2D.CrosshairSeriesLabelTemplateProperty, value); }
        }
    
        #endregion
    
        #region DefaultPane
    
        /// <summary>
        /// Gets a pane that is created during diagram initialization.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "DefaultPane")]
        [System.ComponentModel.Category("Elements")]
        public Pane DefaultPane {
            // DefaultPane, IndicatorPane and SeriesPane are all typed Pane but keyed by different
            // XYDiagram2D fields. Copying one pair to make another must change the key in all four
            // accessors.
            get { return this.GetValue<Pane>(XYDiagram2D.DefaultPaneProperty, typeof(XYDiagram2D)); }
            // Although the summary describes a getter only, this member has a setter that forwards
            // to SetValue like the others.
            set { SetValue(XYDiagram2D.DefaultPaneProperty, value); }
        }

        /// <summary>
        /// Extension form of DefaultPane, placed in Elements.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "DefaultPane")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Markup.MarkupExtension DefaultPane_Source {
            get { return GetSource_(XYDiagram2D.DefaultPaneProperty); }
            set { SetSource(XYDiagram2D.DefaultPaneProperty, value); }
        }
    
        #endregion
    
        #region DependentAxesYRange
    
        /// <summary>
        /// Gets or sets a value indicating whether to enable synchronization of value axis ranges.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "DependentAxesYRange")]
        [System.ComponentModel.Category("Behavior")]
        public bool? DependentAxesYRange {
            // Typed bool?, so a style can assign null as well as true or false. Code reading this
            // member must handle all three states.
            get { return this.GetValue<bool?>(XYDiagram2D.DependentAxesYRangeProperty, typeof(XYDiagram2D)); }
            // A null assignment is passed to SetValue unchanged. No coercion to false happens in
            // this member.
            set { SetValue(XYDiagram2D.DependentAxesYRangeProperty, value); }
        }

        /// <summary>
        /// Extension form of DependentAxesYRange. A binding here can supply any of the three
        /// states.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "DependentAxesYRange")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension DependentAxesYRange_Source {
            get { return GetSource_(XYDiagram2D.DependentAxesYRangeProperty); }
            set { SetSource(XYDiagram2D.DependentAxesYRangeProperty, value); }
        }
    
        #endregion
    
        #region Elements
    
        /// <summary>
        /// Stores elements created for an XYDiagram2D.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "Elements")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Collections.ObjectModel.ObservableCollection<object> Elements {
            // Typed ObservableCollection<object>, so the setter takes a whole collection that can
            // hold elements of any type. Items added to that collection later do not pass through
            // this setter.
            get { return this.GetValue<System.Collections.ObjectModel.ObservableCollection<object>>(XYDiagram2D.ElementsProperty, typeof(XYDiagram2D)); }
            // Assigns the collection under ElementsProperty. Assigning a new collection here is a
            // different act from editing the items of the one already set.
            set { SetValue(XYDiagram2D.ElementsProperty, value); }
        }

        /// <summary>
        /// Hidden, like the typed Elements member, and carries a MarkupExtension for the same key.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "Elements")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension Elements_Source {
            get { return GetSource_(XYDiagram2D.ElementsProperty); }
            set { SetSource(XYDiagram2D.ElementsProperty, value); }
        }
    
        #endregion
    
        #region EnableAxisXNavigation
    
        /// <summary>
        /// Gets or sets whether a user can zoom and scroll in the horizontal axis area interactively.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "EnableAxisXNavigation")]
        [System.ComponentModel.Category("Navigation")]
        public bool EnableAxisXNavigation {
            // One of two independent flags. X and Y navigation use separate keys, so setting this
            // one does not touch EnableAxisYNavigation.
            get { return this.GetValue<bool>(XYDiagram2D.EnableAxisXNavigationProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.EnableAxisXNavigationProperty, value); }
        }

        /// <summary>
        /// Extension form of the horizontal navigation flag, grouped under Navigation.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "EnableAxisXNavigation")]
        [System.ComponentModel.Category("Navigation")]
        public System.Windows.Markup.MarkupExtension EnableAxisXNavigation_Source {
            get { return GetSource_(XYDiagram2D.EnableAxisXNavigationProperty); }
            set { SetSource(XYDiagram2D.EnableAxisXNavigationProperty, value); }
        }
    
        #endregion
    
        #region EnableAxisYNavigation
    
        /// <summary>
        /// Gets or sets whether a user can zoom and scroll in the vertical axis area interactively.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "EnableAxisYNavigation")]
        [System.ComponentModel.Category("Navigation")]
        public bool EnableAxisYNavigation {
            // The vertical counterpart of EnableAxisXNavigation, read under
            // EnableAxisYNavigationProperty.
            get { return this.GetValue<bool>(XYDiagram2D.EnableAxisYNavigationProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.EnableAxisYNavigationProperty, value); }
        }

        /// <summary>
        /// Extension form of the vertical navigation flag. It needs the same key in both accessors
        /// as the typed member.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "EnableAxisYNavigation")]
        [System.ComponentModel.Category("Navigation")]
        public System.Windows.Markup.MarkupExtension EnableAxisYNavigation_Source {
            get { return GetSource_(XYDiagram2D.EnableAxisYNavigationProperty); }
            set { SetSource(XYDiagram2D.EnableAxisYNavigationProperty, value); }
        }
    
        #endregion
    
        #region EqualBarWidth
    
        /// <summary>
        /// Gets or sets whether bars in a chart have equal widths.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "EqualBarWidth")]
        [System.ComponentModel.Category("Behavior")]
        public bool EqualBarWidth {
            // A plain bool under EqualBarWidthProperty. It shares the Behavior category with
            // BarDistance and BarDistanceFixed, but this class links none of them.
            get { return this.GetValue<bool>(XYDiagram2D.EqualBarWidthProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.EqualBarWidthProperty, value); }
        }

        /// <summary>
        /// Extension form of EqualBarWidth.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "EqualBarWidth")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension EqualBarWidth_Source {
            get { return GetSource_(XYDiagram2D.EqualBarWidthProperty); }
            set { SetSource(XYDiagram2D.EqualBarWidthProperty, value); }
        }
    
        #endregion
    
        #region InvertedStep
    
        /// <summary>
        /// Gets or sets whether the inverted step line chart is displayed.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "InvertedStep")]
        [System.ComponentModel.Category("Behavior")]
        public bool InvertedStep {
            // A bool read and written under InvertedStepProperty, with no logic of its own.
            get { return this.GetValue<bool>(XYDiagram2D.InvertedStepProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.InvertedStepProperty, value); }
        }

        /// <summary>
        /// Extension form of InvertedStep, grouped under Behavior.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "InvertedStep")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension InvertedStep_Source {
            get { return GetSource_(XYDiagram2D.InvertedStepProperty); }
            set { SetSource(XYDiagram2D.InvertedStepProperty, value); }
        }
    
        #endregion
    
        #region LabelsResolveOverlappingMinIndent
    
        /// <summary>
        /// Gets or sets the minimum indent between the series points' labels in pixels.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "LabelsResolveOverlappingMinIndent")]
        [System.ComponentModel.Category("Behavior")]
        public int LabelsResolveOverlappingMinIndent {
            // Typed int, so only whole values can be assigned. Like the other numeric members, it
            // passes values to SetValue without a range check.
            get { return this.GetValue<int>(XYDiagram2D.LabelsResolveOverlappingMinIndentProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.LabelsResolveOverlappingMinIndentProperty, value); }
        }

        /// <summary>
        /// Extension form of the minimum label indent. A binding supplies the value instead of a
        /// literal int.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "LabelsResolveOverlappingMinIndent")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension LabelsResolveOverlappingMinIndent_Source {
            get { return GetSource_(XYDiagram2D.LabelsResolveOverlappingMinIndentProperty); }
            set { SetSource(XYDiagram2D.LabelsResolveOverlappingMinIndentProperty, value); }
        }
    
        #endregion
    
        #region NavigationOptions
    
        /// <summary>
        /// Gets settings specifying the abilities of the interactive scrolling and zooming of the diagram.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "NavigationOptions")]
        [System.ComponentModel.Category("Navigation")]
        public NavigationOptions NavigationOptions {
            // Holds a NavigationOptions object rather than a flag. It shares the Navigation
            // category with the two axis flags, and this class relates none of them to each other.
            get { return this.GetValue<NavigationOptions>(XYDiagram2D.NavigationOptionsProperty, typeof(XYDiagram2D)); }
            // Any NavigationOptions instance or null is forwarded to SetValue as assigned.
            set { SetValue(XYDiagram2D.NavigationOptionsProperty, value); }
        }

        /// <summary>
        /// Extension form of NavigationOptions, under Navigation.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "NavigationOptions")]
        [System.ComponentModel.Category("Navigation")]
        public System.Windows.Markup.MarkupExtension NavigationOptions_Source {
            get { return GetSource_(XYDiagram2D.NavigationOptionsProperty); }
            set { SetSource(XYDiagram2D.NavigationOptionsProperty, value); }
        }
    
        #endregion
    
        #region PaneItemsSource
    
        /// <summary>
        /// Gets or sets the source collection used to split the diagram by panes.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "PaneItemsSource")]
        [System.ComponentModel.Category("Elements")]
        public System.Collections.IEnumerable PaneItemsSource {
            // Typed as the non-generic IEnumerable, so any collection can be assigned. Nothing in
            // this member checks its element types.
            get { return this.GetValue<System.Collections.IEnumerable>(XYDiagram2D.PaneItemsSourceProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.PaneItemsSourceProperty, value); }
        }

        /// <summary>
        /// Lets the pane source come from a binding, which is the usual way to feed an items source
        /// in XAML.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "PaneItemsSource")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Markup.MarkupExtension PaneItemsSource_Source {
            get { return GetSource_(XYDiagram2D.PaneItemsSourceProperty); }
            set { SetSource(XYDiagram2D.PaneItemsSourceProperty, value); }
        }
    
        #endregion
    
        #region PaneItemTemplate
    
        /// <summary>
        /// Gets or sets the template that is applied to the XYDiagram2D pane objects.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "PaneItemTemplate")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.DataTemplate PaneItemTemplate {
            // The pane DataTemplate is stored under its own key, separately from
            // PaneItemTemplateSelector. This class applies no precedence between the two.
            get { return this.GetValue<System.Windows.DataTemplate>(XYDiagram2D.PaneItemTemplateProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.PaneItemTemplateProperty, value); }
        }

        /// <summary>
        /// Extension form of PaneItemTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "PaneItemTemplate")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Markup.MarkupExtension PaneItemTemplate_Source {
            get { return GetSource_(XYDiagram2D.PaneItemTemplateProperty); }
            set { SetSource(XYDiagram2D.PaneItemTemplateProperty, value); }
        }
    
        #endregion
    
        #region PaneItemTemplateSelector
    
        /// <summary>
        /// Gets or sets the PaneItemTemplateSelector. 
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "PaneItemTemplateSelector")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Controls.DataTemplateSelector PaneItemTemplateSelector {
            // Typed DataTemplateSelector. Both this and PaneItemTemplate can be set on one style,
            // because each writes its own key.
            get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(XYDiagram2D.PaneItemTemplateSelectorProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.PaneItemTemplateSelectorProperty, value); }
        }

        /// <summary>
        /// Extension form of the pane template selector.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "PaneItemTemplateSelector")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Markup.MarkupExtension PaneItemTemplateSelector_Source {
            get { return GetSource_(XYDiagram2D.PaneItemTemplateSelectorProperty); }
            set { SetSource(XYDiagram2D.PaneItemTemplateSelectorProperty, value); }
        }
    
        #endregion
    
        #region PaneOrientation
    
        /// <summary>
        /// Gets or sets the orientation of panes.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "PaneOrientation")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Controls.Orientation PaneOrientation {
            // Orientation is the WPF enum with Horizontal and Vertical values. As a value type,
            // the typed getter cannot return null, unlike the reference-typed members.
            get { return this.GetValue<System.Windows.Controls.Orientation>(XYDiagram2D.PaneOrientationProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.PaneOrientationProperty, value); }
        }

        /// <summary>
        /// Extension form of PaneOrientation, grouped under Layout.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "PaneOrientation")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension PaneOrientation_Source {
            get { return GetSource_(XYDiagram2D.PaneOrientationProperty); }
            set { SetSource(XYDiagram2D.PaneOrientationProperty, value); }
        }
    
        #endregion
    
        #region PanesPanel
    
        /// <summary>
        /// Gets or sets the template that describes the layout of panels.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "PanesPanel")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Controls.ItemsPanelTemplate PanesPanel {
            // Holds an ItemsPanelTemplate, not a Panel instance, so what is assigned here is a
            // template rather than a live element.
            get { return this.GetValue<System.Windows.Controls.ItemsPanelTemplate>(XYDiagram2D.PanesPanelProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.PanesPanelProperty, value); }
        }

        /// <summary>
        /// Extension form of PanesPanel, under Layout.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "PanesPanel")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension PanesPanel_Source {
            get { return GetSource_(XYDiagram2D.PanesPanelProperty); }
            set { SetSource(XYDiagram2D.PanesPanelProperty, value); }
        }
    
        #endregion
    
        #region Rotated
    
        /// <summary>
        /// Gets or sets whether the diagram is rotated.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "Rotated")]
        [System.ComponentModel.Category("Behavior")]
        public bool Rotated {
            // A bool under RotatedProperty. It is stored independently of PaneOrientation, which
            // is a separate key.
            get { return this.GetValue<bool>(XYDiagram2D.RotatedProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.RotatedProperty, value); }
        }

        /// <summary>
        /// Extension form of Rotated.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "Rotated")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension Rotated_Source {
            get { return GetSource_(XYDiagram2D.RotatedProperty); }
            set { SetSource(XYDiagram2D.RotatedProperty, value); }
        }
    
        #endregion
    
        #region SecondaryAxisXItemsSource
    
        /// <summary>
        /// This pair has no summary. It mirrors SecondaryAxisYItemsSource for horizontal secondary
        /// axes and accepts any non-generic IEnumerable under SecondaryAxisXItemsSourceProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisXItemsSource")]
        [System.ComponentModel.Category("Elements")]
        public System.Collections.IEnumerable SecondaryAxisXItemsSource {
            get { return this.GetValue<System.Collections.IEnumerable>(XYDiagram2D.SecondaryAxisXItemsSourceProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.SecondaryAxisXItemsSourceProperty, value); }
        }

        /// <summary>
        /// Extension form of the horizontal secondary axis source, usually a binding.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisXItemsSource")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Markup.MarkupExtension SecondaryAxisXItemsSource_Source {
            get { return GetSource_(XYDiagram2D.SecondaryAxisXItemsSourceProperty); }
            set { SetSource(XYDiagram2D.SecondaryAxisXItemsSourceProperty, value); }
        }
    
        #endregion
    
        #region SecondaryAxisXItemTemplate
    
        /// <summary>
        /// This pair has no summary. It holds the DataTemplate for horizontal secondary axes, keyed
        /// apart from SecondaryAxisXItemTemplateSelector.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisXItemTemplate")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.DataTemplate SecondaryAxisXItemTemplate {
            get { return this.GetValue<System.Windows.DataTemplate>(XYDiagram2D.SecondaryAxisXItemTemplateProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.SecondaryAxisXItemTemplateProperty, value); }
        }

        /// <summary>
        /// Extension form of SecondaryAxisXItemTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisXItemTemplate")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Markup.MarkupExtension SecondaryAxisXItemTemplate_Source {
            get { return GetSource_(XYDiagram2D.SecondaryAxisXItemTemplateProperty); }
            set { SetSource(XYDiagram2D.SecondaryAxisXItemTemplateProperty, value); }
        }
    
        #endregion
    
        #region SecondaryAxisXItemTemplateSelector
    
        /// <summary>
        /// Gets or sets template selector
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisXItemTemplateSelector")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Controls.DataTemplateSelector SecondaryAxisXItemTemplateSelector {
            // Typed DataTemplateSelector, stored independently of SecondaryAxisXItemTemplate.
            // Setting one does not clear the other.
            get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(XYDiagram2D.SecondaryAxisXItemTemplateSelectorProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.SecondaryAxisXItemTemplateSelectorProperty, value); }
        }

        /// <summary>
        /// Extension form of the horizontal secondary axis selector.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisXItemTemplateSelector")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Markup.MarkupExtension SecondaryAxisXItemTemplateSelector_Source {
            get { return GetSource_(XYDiagram2D.SecondaryAxisXItemTemplateSelectorProperty); }
            set { SetSource(XYDiagram2D.SecondaryAxisXItemTemplateSelectorProperty, value); }
        }
    
        #endregion
    
        #region SecondaryAxisYItemsSource
    
        /// <summary>
        /// Gets or sets the collection object that represents the source collection for the Y-secondary axes.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisYItemsSource")]
        [System.ComponentModel.Category("Elements")]
        public System.Collections.IEnumerable SecondaryAxisYItemsSource {
            // The vertical counterpart of SecondaryAxisXItemsSource. Keep the X and Y keys
            // distinct when copying, because both pairs have the same shape.
            get { return this.GetValue<System.Collections.IEnumerable>(XYDiagram2D.SecondaryAxisYItemsSourceProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.SecondaryAxisYItemsSourceProperty, value); }
        }

        /// <summary>
        /// Extension form of the vertical secondary axis source.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisYItemsSource")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Markup.MarkupExtension SecondaryAxisYItemsSource_Source {
            get { return GetSource_(XYDiagram2D.SecondaryAxisYItemsSourceProperty); }
            set { SetSource(XYDiagram2D.SecondaryAxisYItemsSourceProperty, value); }
        }
    
        #endregion
    
        #region SecondaryAxisYItemTemplate
    
        /// <summary>
        /// Gets or sets a template that is applied to each secondary axis.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisYItemTemplate")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.DataTemplate SecondaryAxisYItemTemplate {
            // The DataTemplate for vertical secondary axes, under its own key, separate from the X
            // template.
            get { return this.GetValue<System.Windows.DataTemplate>(XYDiagram2D.SecondaryAxisYItemTemplateProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.SecondaryAxisYItemTemplateProperty, value); }
        }

        /// <summary>
        /// Extension form of SecondaryAxisYItemTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisYItemTemplate")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Markup.MarkupExtension SecondaryAxisYItemTemplate_Source {
            get { return GetSource_(XYDiagram2D.SecondaryAxisYItemTemplateProperty); }
            set { SetSource(XYDiagram2D.SecondaryAxisYItemTemplateProperty, value); }
        }
    
        #endregion
    
        #region SecondaryAxisYItemTemplateSelector
    
        /// <summary>
        /// Gets or sets the template selector that allows selecting a template that is applied to a specific secondary axis. 
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisYItemTemplateSelector")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Controls.DataTemplateSelector SecondaryAxisYItemTemplateSelector {
            // The vertical secondary axis selector, stored beside the template above without any
            // precedence rule in this class.
            get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(XYDiagram2D.SecondaryAxisYItemTemplateSelectorProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.SecondaryAxisYItemTemplateSelectorProperty, value); }
        }

        /// <summary>
        /// Extension form of the vertical secondary axis selector.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisYItemTemplateSelector")]
        [System.ComponentModel.Category("Elements")]
        public System.Windows.Markup.MarkupExtension SecondaryAxisYItemTemplateSelector_Source {
            get { return GetSource_(XYDiagram2D.SecondaryAxisYItemTemplateSelectorProperty); }
            set { SetSource(XYDiagram2D.SecondaryAxisYItemTemplateSelectorProperty, value); }
        }
    
        #endregion
    
        #region SelectionTemplate
    
        /// <summary>
        /// Gets or sets a template used to display diagram selection. 
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SelectionTemplate")]
        [System.ComponentModel.Category("Presentation")]
        public System.Windows.DataTemplate SelectionTemplate {
            // The only member in the Presentation category. It is a DataTemplate under
            // SelectionTemplateProperty.
            get { return this.GetValue<System.Windows.DataTemplate>(XYDiagram2D.SelectionTemplateProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.SelectionTemplateProperty, value); }
        }

        /// <summary>
        /// Extension form of SelectionTemplate, also under Presentation.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SelectionTemplate")]
        [System.ComponentModel.Category("Presentation")]
        public System.Windows.Markup.MarkupExtension SelectionTemplate_Source {
            get { return GetSource_(XYDiagram2D.SelectionTemplateProperty); }
            set { SetSource(XYDiagram2D.SelectionTemplateProperty, value); }
        }
    
        #endregion
        #region ElementType
    
        /// <summary>
        /// This pair has no summary and no Category attribute, so property grids place it in their
        /// default group. It reads and writes an XYDiagram2DElementType under ElementTypeProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "ElementType")]
        public XYDiagram2DElementType ElementType {
            // The generic argument XYDiagram2DElementType fixes the type returned, matching the
            // setter's parameter type.
            get { return this.GetValue<XYDiagram2DElementType>(XYDiagram2D.ElementTypeProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.ElementTypeProperty, value); }
        }

        /// <summary>
        /// Extension form of ElementType. Like its twin, it carries only the description attribute.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "ElementType")]
        public System.Windows.Markup.MarkupExtension ElementType_Source {
            get { return GetSource_(XYDiagram2D.ElementTypeProperty); }
            set { SetSource(XYDiagram2D.ElementTypeProperty, value); }
        }
    
        #endregion
    
        #region IndicatorAxisY
    
        /// <summary>
        /// Gets a secondary diagram axis (vertical).
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "IndicatorAxisY")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Layout")]
        public SecondaryAxisY2D IndicatorAxisY {
            // Hidden from designers and typed SecondaryAxisY2D rather than AxisY2D, so a primary
            // vertical axis cannot be assigned through this member.
            get { return this.GetValue<SecondaryAxisY2D>(XYDiagram2D.IndicatorAxisYProperty, typeof(XYDiagram2D)); }
            // Forwards the secondary axis to SetValue under IndicatorAxisYProperty, which is a
            // different key from SeriesAxisYProperty despite the same type.
            set { SetValue(XYDiagram2D.IndicatorAxisYProperty, value); }
        }

        /// <summary>
        /// Hidden extension form of IndicatorAxisY.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "IndicatorAxisY")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension IndicatorAxisY_Source {
            get { return GetSource_(XYDiagram2D.IndicatorAxisYProperty); }
            set { SetSource(XYDiagram2D.IndicatorAxisYProperty, value); }
        }
    
        #endregion
    
        #region IndicatorPane
    
        /// <summary>
        /// Gets the secondary diagram pane.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "IndicatorPane")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Layout")]
        public Pane IndicatorPane {
            // Typed Pane like DefaultPane but keyed by IndicatorPaneProperty. Although the summary
            // describes a getter only, a setter is present.
            get { return this.GetValue<Pane>(XYDiagram2D.IndicatorPaneProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.IndicatorPaneProperty, value); }
        }

        /// <summary>
        /// Hidden extension form of IndicatorPane.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "IndicatorPane")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension IndicatorPane_Source {
            get { return GetSource_(XYDiagram2D.IndicatorPaneProperty); }
            set { SetSource(XYDiagram2D.IndicatorPaneProperty, value); }
        }
    
        #endregion
    
        #region SeriesAxisX
    
        /// <summary>
        /// Gets a secondary diagram axis (horizontal).
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SeriesAxisX")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Layout")]
        public SecondaryAxisX2D SeriesAxisX {
            // Typed SecondaryAxisX2D and hidden. It is keyed by SeriesAxisXProperty, apart from
            // the primary AxisX.
            get { return this.GetValue<SecondaryAxisX2D>(XYDiagram2D.SeriesAxisXProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.SeriesAxisXProperty, value); }
        }

        /// <summary>
        /// Hidden extension form of SeriesAxisX.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SeriesAxisX")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension SeriesAxisX_Source {
            get { return GetSource_(XYDiagram2D.SeriesAxisXProperty); }
            set { SetSource(XYDiagram2D.SeriesAxisXProperty, value); }
        }
    
        #endregion
    
        #region SeriesAxisY
    
        /// <summary>
        /// Gets a secondary diagram axis (vertical).
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SeriesAxisY")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Layout")]
        public SecondaryAxisY2D SeriesAxisY {
            // Typed SecondaryAxisY2D like IndicatorAxisY, but it writes SeriesAxisYProperty.
            // Mixing up the two keys would silently swap which axis a style sets.
            get { return this.GetValue<SecondaryAxisY2D>(XYDiagram2D.SeriesAxisYProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.SeriesAxisYProperty, value); }
        }

        /// <summary>
        /// Hidden extension form of SeriesAxisY.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SeriesAxisY")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension SeriesAxisY_Source {
            get { return GetSource_(XYDiagram2D.SeriesAxisYProperty); }
            set { SetSource(XYDiagram2D.SeriesAxisYProperty, value); }
        }
    
        #endregion
    
        #region SeriesPane
    
        /// <summary>
        /// Gets the secondary diagram pane.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SeriesPane")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Layout")]
        public Pane SeriesPane {
            // The third Pane-typed member, keyed by SeriesPaneProperty. Any Pane instance or null
            // is forwarded as assigned.
            get { return this.GetValue<Pane>(XYDiagram2D.SeriesPaneProperty, typeof(XYDiagram2D)); }
            set { SetValue(XYDiagram2D.SeriesPaneProperty, value); }
        }

        /// <summary>
        /// Hidden extension form of SeriesPane, which closes the property pairs before the events.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "SeriesPane")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension SeriesPane_Source {
            get { return GetSource_(XYDiagram2D.SeriesPaneProperty); }
            set { SetSource(XYDiagram2D.SeriesPaneProperty, value); }
        }
    
        #endregion
    
        #region Events
        #region Scroll
        /// <summary>
        /// Suggests an XYDiagram2D to scroll itself to the specified value along the horizontal or vertical axis.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "Scroll")]
        [System.ComponentModel.Category("Behavior")]
        public event XYDiagram2DScrollEventHandler Scroll {
            // No delegate field backs this event. Subscribing hands the handler to AddHandler
            // keyed by XYDiagram2D.ScrollEvent, and XYDiagram2DScrollEventHandler fixes the
            // signature a subscriber must match.
            add { AddHandler(XYDiagram2D.ScrollEvent, value); }
            // Unsubscribing must use the same key as add, so both accessors name
            // XYDiagram2D.ScrollEvent.
            remove { RemoveHandler(XYDiagram2D.ScrollEvent, value); }
        }
        #endregion
        #region Zoom
        /// <summary>
        /// Suggests an XYDiagram2D to change the visible range of the specified axis.
        /// </summary>
        [DXTypedStyleDescription(typeof(XYDiagram2D), "Zoom")]
        [System.ComponentModel.Category("Behavior")]
        public event XYDiagram2DZoomEventHandler Zoom {
            // Works like Scroll but under XYDiagram2D.ZoomEvent with XYDiagram2DZoomEventHandler.
            // The two events use separate keys, so a handler added to one does not receive the
            // other.
            add { AddHandler(XYDiagram2D.ZoomEvent, value); }
            // Removes through RemoveHandler with the same ZoomEvent key used when adding.
            remove { RemoveHandler(XYDiagram2D.ZoomEvent, value); }
        }
        #endregion
        #endregion
    }
}
