/*
 * Gives SeriesLabel a typed style class: each dependency property, such as connector thickness and
 * visibility, indent, items, render mode, overlap resolution, text orientation, text pattern and
 * visibility, gets a typed CLR property and a _Source property taking a MarkupExtension. Getters
 * read through the inherited GetValue with typeof(SeriesLabel). Setters write through SetValue or
 * SetSource. No fields are declared, so all stored values sit behind the ChartTextElementStyle
 * helpers. Unlike the series styles, the setters here pass value-typed values without an explicit
 * (object) cast.
 */
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Charts.TypedStyles {
    /// <summary>
    /// Builds on ChartTextElementStyle. Every member below names its dependency property through
    /// SeriesLabel.
    /// </summary>
    public class SeriesLabelStyle : ChartTextElementStyle {
        /// <summary>
        /// Returns SeriesLabel, matching the owner type passed to each GetValue call and
        /// description attribute in this class.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(SeriesLabel);
        }
        /// <summary>
        /// An int in the Presentation category. The setter forwards it with no range check, so zero
        /// or negative thicknesses reach SetValue unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(SeriesLabel), "ConnectorThickness")]
        [Category("Presentation")]
        public int ConnectorThickness
        {
            get { return GetValue<int>(SeriesLabel.ConnectorThicknessProperty, typeof(SeriesLabel)); }
            // No (object) cast here, in contrast to the series style setters; the int is handed to
            // SetValue directly.
            set { SetValue(SeriesLabel.ConnectorThicknessProperty, value); }
        }
        /// <summary>
        /// Markup-extension form of ConnectorThickness, sharing its description and category.
        /// </summary>
        [DXTypedStyleDescription(typeof(SeriesLabel), "ConnectorThickness")]
        [Category("Presentation")]
        public MarkupExtension ConnectorThickness_Source
        {
            get { return GetSource_(SeriesLabel.ConnectorThicknessProperty); }
            set { SetSource(SeriesLabel.ConnectorThicknessProperty, value); }
        }
        /// <summary>
        /// Boolean connector switch, stored independently of ConnectorThickness; neither accessor
        /// reads the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(SeriesLabel), "ConnectorVisible")]
        [Category("Presentation")]
        public bool ConnectorVisible
        {
            get { return GetValue<bool>(SeriesLabel.ConnectorVisibleProperty, typeof(SeriesLabel)); }
            set { SetValue(SeriesLabel.ConnectorVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SeriesLabel), "ConnectorVisible")]
        [Category("Presentation")]
        public MarkupExtension ConnectorVisible_Source
        {
            get { return GetSource_(SeriesLabel.ConnectorVisibleProperty); }
            set { SetSource(SeriesLabel.ConnectorVisibleProperty, value); }
        }
        /// <summary>
        /// Indent is an int under Presentation, forwarded without validation.
        /// </summary>
        [DXTypedStyleDescription(typeof(SeriesLabel), "Indent")]
        [Category("Presentation")]
        public int Indent
        {
            get { return GetValue<int>(SeriesLabel.IndentProperty, typeof(SeriesLabel)); }
            set { SetValue(SeriesLabel.IndentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SeriesLabel), "Indent")]
        [Category("Presentation")]
        public MarkupExtension Indent_Source
        {
            get { return GetSource_(SeriesLabel.IndentProperty); }
            set { SetSource(SeriesLabel.IndentProperty, value); }
        }
        /// <summary>
        /// Hidden from property grids and IntelliSense and given no Category. The value is the
        /// collection instance itself, so assigning replaces the reference, while later changes to
        /// the collection's contents do not pass through SetValue.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(SeriesLabel), "Items")]
        public ObservableCollection<SeriesLabelItem> Items
        {
            get { return GetValue<ObservableCollection<SeriesLabelItem>>(SeriesLabel.ItemsProperty, typeof(SeriesLabel)); }
            set { SetValue(SeriesLabel.ItemsProperty, value); }
        }
        /// <summary>
        /// Markup-extension form of Items, hidden by the same two browsing attributes.
        /// </summary>
        [DXTypedStyleDescription(typeof(SeriesLabel), "Items")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension Items_Source
        {
            get { return GetSource_(SeriesLabel.ItemsProperty); }
            set { SetSource(SeriesLabel.ItemsProperty, value); }
        }
        /// <summary>
        /// Enum-typed render mode, forwarded without checking that the value is a defined member.
        /// </summary>
        [DXTypedStyleDescription(typeof(SeriesLabel), "RenderMode")]
        [Category("Presentation")]
        public LabelRenderMode RenderMode
        {
            get { return GetValue<LabelRenderMode>(SeriesLabel.RenderModeProperty, typeof(SeriesLabel)); }
            set { SetValue(SeriesLabel.RenderModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SeriesLabel), "RenderMode")]
        [Category("Presentation")]
        public MarkupExtension RenderMode_Source
        {
            get { return GetSource_(SeriesLabel.RenderModeProperty); }
            set { SetSource(SeriesLabel.RenderModeProperty, value); }
        }
        /// <summary>
        /// Sits in the Behavior category alongside TextOrientation; the value is an enum passed
        /// straight to SetValue.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(SeriesLabel), "ResolveOverlappingMode")]
        public ResolveOverlappingMode ResolveOverlappingMode
        {
            get { return GetValue<ResolveOverlappingMode>(SeriesLabel.ResolveOverlappingModeProperty, typeof(SeriesLabel)); }
            set { SetValue(SeriesLabel.ResolveOverlappingModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SeriesLabel), "ResolveOverlappingMode")]
        [Category("Behavior")]
        public MarkupExtension ResolveOverlappingMode_Source
        {
            get { return GetSource_(SeriesLabel.ResolveOverlappingModeProperty); }
            set { SetSource(SeriesLabel.ResolveOverlappingModeProperty, value); }
        }
        /// <summary>
        /// TextOrientation enum under Behavior, with a matching _Source member below.
        /// </summary>
        [DXTypedStyleDescription(typeof(SeriesLabel), "TextOrientation")]
        [Category("Behavior")]
        public TextOrientation TextOrientation
        {
            get { return GetValue<TextOrientation>(SeriesLabel.TextOrientationProperty, typeof(SeriesLabel)); }
            set { SetValue(SeriesLabel.TextOrientationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SeriesLabel), "TextOrientation")]
        [Category("Behavior")]
        public MarkupExtension TextOrientation_Source
        {
            get { return GetSource_(SeriesLabel.TextOrientationProperty); }
            set { SetSource(SeriesLabel.TextOrientationProperty, value); }
        }
        /// <summary>
        /// TextPattern is a string under Presentation. The obsolete ValueToDisplay members on the
        /// bubble styles direct users here, and null is forwarded as given.
        /// </summary>
        [DXTypedStyleDescription(typeof(SeriesLabel), "TextPattern")]
        [Category("Presentation")]
        public string TextPattern
        {
            get { return GetValue<string>(SeriesLabel.TextPatternProperty, typeof(SeriesLabel)); }
            set { SetValue(SeriesLabel.TextPatternProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SeriesLabel), "TextPattern")]
        [Category("Presentation")]
        public MarkupExtension TextPattern_Source
        {
            get { return GetSource_(SeriesLabel.TextPatternProperty); }
            set { SetSource(SeriesLabel.TextPatternProperty, value); }
        }
        /// <summary>
        /// Visible is marked Obsolete with the error flag false, so using it compiles with a
        /// warning. It is also hidden from property grids and IntelliSense but still writes
        /// VisibleProperty like any other member.
        /// </summary>
        [Browsable(false)]
        [Obsolete("The SeriesLabel.Visible property is obsolete now. Use the Series.LabelsVisibility property instead.", false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(SeriesLabel), "Visible")]
        public bool Visible
        {
            get { return GetValue<bool>(SeriesLabel.VisibleProperty, typeof(SeriesLabel)); }
            set { SetValue(SeriesLabel.VisibleProperty, value); }
        }
        /// <summary>
        /// Carries the same five attributes as Visible in a different order, so the _Source form
        /// warns and hides identically.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(SeriesLabel), "Visible")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [Obsolete("The SeriesLabel.Visible property is obsolete now. Use the Series.LabelsVisibility property instead.", false)]
        public MarkupExtension Visible_Source
        {
            get { return GetSource_(SeriesLabel.VisibleProperty); }
            set { SetSource(SeriesLabel.VisibleProperty, value); }
        }
    }
}
