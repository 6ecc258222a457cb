/*
 * Exposes the dependency properties of AxisBase as strongly typed CLR properties, so a style or a
 * trigger can set them by name. AxisBaseStyle pairs each setting with a _Source twin. The plain
 * member reads through GetValue, passing AxisBase as owner type, and writes through SetValue. The
 * twin reads through GetSource_ and writes through SetSource on the same dependency property key,
 * so a literal value and a markup extension both address one property. AxisBaseTriggerExtension
 * repeats only the typed half and adds the two ActualGridLines line-style members that the style
 * lacks. Every accessor names its backing field on AxisBase, so renaming or removing one there
 * stops the matching pair here from compiling.
 */
using System;
using System.Collections;
using System.Windows.Media;
using System.ComponentModel;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    /// <summary>
    /// Declares no fields: every setting is reached through GetValue, SetValue, GetSource_ and
    /// SetSource calls keyed by an AxisBase dependency property. It adds nothing beyond this
    /// forwarding to ChartElementStyle.
    /// </summary>
    public class AxisBaseStyle : ChartElementStyle
    {
        /// <summary>
        /// Reports AxisBase as the type this style applies to. AxisStyle overrides it again with
        /// Axis, so a subclass that adds members for a derived element keeps this in step with the
        /// keys it uses.
        /// </summary>
        protected override Type GetTargetType() { return typeof(AxisBase); }

        /// <summary>
        /// Typed half of the pair: the getter asks for a Brush with AxisBase given as owner type,
        /// and the setter hands the Brush to SetValue under GridLinesBrushProperty.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesBrush")]
        public Brush GridLinesBrush { get { return this.GetValue<Brush>(AxisBase.GridLinesBrushProperty, typeof(AxisBase)); } set { SetValue(AxisBase.GridLinesBrushProperty, value); } }
            
        /// <summary>
        /// Binding half of the pair: a MarkupExtension assigned here, such as a binding or resource
        /// reference in XAML, goes through SetSource on the same GridLinesBrushProperty key. The
        /// identical Category and description attributes keep both members together in a property
        /// grid.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesBrush")]
        public MarkupExtension GridLinesBrush_Source { get { return GetSource_(AxisBase.GridLinesBrushProperty); } set { SetSource(AxisBase.GridLinesBrushProperty, value); } }

        /// <summary>
        /// Major grid line style, following the same split into a typed member and a _Source member
        /// on GridLinesLineStyleProperty.
        /// </summary>
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesLineStyle")]
        public LineStyle GridLinesLineStyle { get { return this.GetValue<LineStyle>(AxisBase.GridLinesLineStyleProperty, typeof(AxisBase)); } set { SetValue(AxisBase.GridLinesLineStyleProperty, value); } }
            
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesLineStyle")]
        public MarkupExtension GridLinesLineStyle_Source { get { return GetSource_(AxisBase.GridLinesLineStyleProperty); } set { SetSource(AxisBase.GridLinesLineStyleProperty, value); } }

        /// <summary>
        /// Minor grid line counterparts of the two major settings above begin here, each again
        /// split into a typed member and a _Source member on one key.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesMinorBrush")]
        public Brush GridLinesMinorBrush { get { return this.GetValue<Brush>(AxisBase.GridLinesMinorBrushProperty, typeof(AxisBase)); } set { SetValue(AxisBase.GridLinesMinorBrushProperty, value); } }
            
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesMinorBrush")]
        public MarkupExtension GridLinesMinorBrush_Source { get { return GetSource_(AxisBase.GridLinesMinorBrushProperty); } set { SetSource(AxisBase.GridLinesMinorBrushProperty, value); } }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesMinorLineStyle")]
        public LineStyle GridLinesMinorLineStyle { get { return this.GetValue<LineStyle>(AxisBase.GridLinesMinorLineStyleProperty, typeof(AxisBase)); } set { SetValue(AxisBase.GridLinesMinorLineStyleProperty, value); } }
            
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesMinorLineStyle")]
        public MarkupExtension GridLinesMinorLineStyle_Source { get { return GetSource_(AxisBase.GridLinesMinorLineStyleProperty); } set { SetSource(AxisBase.GridLinesMinorLineStyleProperty, value); } }

        /// <summary>
        /// A bool setting still gets a _Source twin, so minor grid line visibility can be bound
        /// rather than fixed.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesMinorVisible")]
        public bool GridLinesMinorVisible { get { return this.GetValue<bool>(AxisBase.GridLinesMinorVisibleProperty, typeof(AxisBase)); } set { SetValue(AxisBase.GridLinesMinorVisibleProperty, value); } }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesMinorVisible")]
        public MarkupExtension GridLinesMinorVisible_Source { get { return GetSource_(AxisBase.GridLinesMinorVisibleProperty); } set { SetSource(AxisBase.GridLinesMinorVisibleProperty, value); } }

        /// <summary>
        /// Major grid line visibility, paired with GridLinesVisible_Source below on
        /// GridLinesVisibleProperty.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesVisible")]
        public bool GridLinesVisible { get { return this.GetValue<bool>(AxisBase.GridLinesVisibleProperty, typeof(AxisBase)); } set { SetValue(AxisBase.GridLinesVisibleProperty, value); } }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesVisible")]
        public MarkupExtension GridLinesVisible_Source { get { return GetSource_(AxisBase.GridLinesVisibleProperty); } set { SetSource(AxisBase.GridLinesVisibleProperty, value); } }

        /// <summary>
        /// Interlaced and InterlacedBrush are separate keys on AxisBase, each with its own _Source
        /// member, so a style may set either one without the other.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(AxisBase), "Interlaced")]
        public bool Interlaced { get { return this.GetValue<bool>(AxisBase.InterlacedProperty, typeof(AxisBase)); } set { SetValue(AxisBase.InterlacedProperty, value); } }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(AxisBase), "Interlaced")]
        public MarkupExtension Interlaced_Source { get { return GetSource_(AxisBase.InterlacedProperty); } set { SetSource(AxisBase.InterlacedProperty, value); } }

        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(AxisBase), "InterlacedBrush")]
        public Brush InterlacedBrush { get { return this.GetValue<Brush>(AxisBase.InterlacedBrushProperty, typeof(AxisBase)); } set { SetValue(AxisBase.InterlacedBrushProperty, value); } }
            
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(AxisBase), "InterlacedBrush")]
        public MarkupExtension InterlacedBrush_Source { get { return GetSource_(AxisBase.InterlacedBrushProperty); } set { SetSource(AxisBase.InterlacedBrushProperty, value); } }
            
        /// <summary>
        /// Label holds an AxisLabel object rather than a simple value. Category Elements groups it
        /// with other nested elements, such as the Title member that AxisStyle adds.
        /// </summary>
        [Category("Elements")]
        [DXTypedStyleDescription(typeof(AxisBase), "Label")]
        public AxisLabel Label { get { return this.GetValue<AxisLabel>(AxisBase.LabelProperty, typeof(AxisBase)); } set { SetValue(AxisBase.LabelProperty, value); } }
            
        [Category("Elements")]
        [DXTypedStyleDescription(typeof(AxisBase), "Label")]
        public MarkupExtension Label_Source { get { return GetSource_(AxisBase.LabelProperty); } set { SetSource(AxisBase.LabelProperty, value); } }

        /// <summary>
        /// No range check happens here: any int, zero or negative included, goes straight to
        /// SetValue under MinorCountProperty.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(AxisBase), "MinorCount")]
        public int MinorCount { get { return this.GetValue<int>(AxisBase.MinorCountProperty, typeof(AxisBase)); } set { SetValue(AxisBase.MinorCountProperty, value); } }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(AxisBase), "MinorCount")]
        public MarkupExtension MinorCount_Source { get { return GetSource_(AxisBase.MinorCountProperty); } set { SetSource(AxisBase.MinorCountProperty, value); } }

        /// <summary>
        /// Obsolete, so any code that reads or writes it gets a compiler warning pointing to
        /// AxisLabel.TextPattern. Browsable(false) and EditorBrowsable Never hide it from property
        /// grids and IntelliSense, yet it still forwards to NumericOptionsProperty like the visible
        /// members.
        /// </summary>
        [DXTypedStyleDescription(typeof(AxisBase), "NumericOptions")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Obsolete("The AxisBase.NumericOptions property is obsolete now. Use the AxisLabel.TextPattern property instead.")]
        [Browsable(false)]
        public NumericOptions NumericOptions { get { return this.GetValue<NumericOptions>(AxisBase.NumericOptionsProperty, typeof(AxisBase)); } set { SetValue(AxisBase.NumericOptionsProperty, value); } }
            
        /// <summary>
        /// The _Source twin carries the same four attributes, so both halves of the obsolete
        /// setting are hidden and flagged together.
        /// </summary>
        [DXTypedStyleDescription(typeof(AxisBase), "NumericOptions")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Obsolete("The AxisBase.NumericOptions property is obsolete now. Use the AxisLabel.TextPattern property instead.")]
        [Browsable(false)]
        public MarkupExtension NumericOptions_Source { get { return GetSource_(AxisBase.NumericOptionsProperty); } set { SetSource(AxisBase.NumericOptionsProperty, value); } }

        /// <summary>
        /// Hidden from property grids by Browsable(false), but unlike NumericOptions it is neither
        /// obsolete nor hidden from IntelliSense, and it has no Category.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(AxisBase), "QualitativeScaleComparer")]
        public IComparer QualitativeScaleComparer { get { return this.GetValue<IComparer>(AxisBase.QualitativeScaleComparerProperty, typeof(AxisBase)); } set { SetValue(AxisBase.QualitativeScaleComparerProperty, value); } }
            
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(AxisBase), "QualitativeScaleComparer")]
        public MarkupExtension QualitativeScaleComparer_Source { get { return GetSource_(AxisBase.QualitativeScaleComparerProperty); } set { SetSource(AxisBase.QualitativeScaleComparerProperty, value); } }
    }

    /// <summary>
    /// Trigger counterpart of AxisBaseStyle with the same typed forwarding but no _Source members,
    /// so every setting in this class is given as a direct value. It derives from
    /// ChartElementTriggerExtension.
    /// </summary>
    public class AxisBaseTriggerExtension : ChartElementTriggerExtension {

        /// <summary>
        /// Forwards to the same GridLinesBrushProperty key, with the same attributes, as the
        /// style's member, so the two classes describe the property alike.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesBrush")]
        public Brush GridLinesBrush { get { return this.GetValue<Brush>(AxisBase.GridLinesBrushProperty, typeof(AxisBase)); } set { SetValue(AxisBase.GridLinesBrushProperty, value); } }
      
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesLineStyle")]
        public LineStyle GridLinesLineStyle { get { return this.GetValue<LineStyle>(AxisBase.GridLinesLineStyleProperty, typeof(AxisBase)); } set { SetValue(AxisBase.GridLinesLineStyleProperty, value); } }
     
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesMinorBrush")]
        public Brush GridLinesMinorBrush { get { return this.GetValue<Brush>(AxisBase.GridLinesMinorBrushProperty, typeof(AxisBase)); } set { SetValue(AxisBase.GridLinesMinorBrushProperty, value); } }
     
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesMinorLineStyle")]
        public LineStyle GridLinesMinorLineStyle { get { return this.GetValue<LineStyle>(AxisBase.GridLinesMinorLineStyleProperty, typeof(AxisBase)); } set { SetValue(AxisBase.GridLinesMinorLineStyleProperty, value); } }
     
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesMinorVisible")]
        public bool GridLinesMinorVisible { get { return this.GetValue<bool>(AxisBase.GridLinesMinorVisibleProperty, typeof(AxisBase)); } set { SetValue(AxisBase.GridLinesMinorVisibleProperty, value); } }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(AxisBase), "GridLinesVisible")]
        public bool GridLinesVisible { get { return this.GetValue<bool>(AxisBase.GridLinesVisibleProperty, typeof(AxisBase)); } set { SetValue(AxisBase.GridLinesVisibleProperty, value); } }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(AxisBase), "Interlaced")]
        public bool Interlaced { get { return this.GetValue<bool>(AxisBase.InterlacedProperty, typeof(AxisBase)); } set { SetValue(AxisBase.InterlacedProperty, value); } }
 
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(AxisBase), "InterlacedBrush")]
        public Brush InterlacedBrush { get { return this.GetValue<Brush>(AxisBase.InterlacedBrushProperty, typeof(AxisBase)); } set { SetValue(AxisBase.InterlacedBrushProperty, value); } }
       
        [Category("Elements")]
        [DXTypedStyleDescription(typeof(AxisBase), "Label")]
        public AxisLabel Label { get { return this.GetValue<AxisLabel>(AxisBase.LabelProperty, typeof(AxisBase)); } set { SetValue(AxisBase.LabelProperty, value); } }
    
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(AxisBase), "MinorCount")]
        public int MinorCount { get { return this.GetValue<int>(AxisBase.MinorCountProperty, typeof(AxisBase)); } set { SetValue(AxisBase.MinorCountProperty, value); } }

        /// <summary>
        /// The obsolete setting is kept in the trigger too, under the same four attributes as in
        /// the style.
        /// </summary>
        [DXTypedStyleDescription(typeof(AxisBase), "NumericOptions")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Obsolete("The AxisBase.NumericOptions property is obsolete now. Use the AxisLabel.TextPattern property instead.")]
        [Browsable(false)]
        public NumericOptions NumericOptions { get { return this.GetValue<NumericOptions>(AxisBase.NumericOptionsProperty, typeof(AxisBase)); } set { SetValue(AxisBase.NumericOptionsProperty, value); } }
           
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(AxisBase), "QualitativeScaleComparer")]
        public IComparer QualitativeScaleComparer { get { return this.GetValue<IComparer>(AxisBase.QualitativeScaleComparerProperty, typeof(AxisBase)); } set { SetValue(AxisBase.QualitativeScaleComparerProperty, value); } }

        /// <summary>
        /// Only this trigger class has this member: neither AxisBaseStyle nor AxisStyle declares
        /// ActualGridLinesLineStyle, so it can be set through a trigger but not through those
        /// styles. Browsable and EditorBrowsable keep it out of property grids and IntelliSense.
        /// </summary>
        [DXTypedStyleDescription(typeof(AxisBase), "ActualGridLinesLineStyle")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public LineStyle ActualGridLinesLineStyle { get { return this.GetValue<LineStyle>(AxisBase.ActualGridLinesLineStyleProperty, typeof(AxisBase)); } set { SetValue(AxisBase.ActualGridLinesLineStyleProperty, value); } }

        /// <summary>
        /// Minor counterpart of ActualGridLinesLineStyle, with the same hiding attributes and the
        /// same trigger-only reach.
        /// </summary>
        [DXTypedStyleDescription(typeof(AxisBase), "ActualGridLinesMinorLineStyle")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public LineStyle ActualGridLinesMinorLineStyle { get { return this.GetValue<LineStyle>(AxisBase.ActualGridLinesMinorLineStyleProperty, typeof(AxisBase)); } set { SetValue(AxisBase.ActualGridLinesMinorLineStyleProperty, value); } }
   }
}
