/*
 * Gives PieSeries a typed style whose members wrap its pie-specific dependency properties: hole
 * size, label placement and overlap spacing, explode distances, the series title pattern, and the
 * obsolete percent options. Each value member forwards to GetValue or SetValue with a PieSeries
 * key and typeof(PieSeries). Each also has a _Source twin that passes a MarkupExtension through
 * GetSource_ and SetSource on that same key. Only a style class is declared here, with no trigger
 * extension.
 */
using System;
using System.Windows;
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.Native;
using System.Windows.TypedStyles;
using System.Windows.Media.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Charts.TypedStyles {
    /// <summary>
    /// Derives from SeriesStyle, so the general series members come from there and only PieSeries
    /// keys are added below.
    /// </summary>
    public class PieSeriesStyle : SeriesStyle {
        /// <summary>
        /// Reports PieSeries as the target type, matching the owner type passed to every getter
        /// below.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(PieSeries);}
		/// <summary>
		/// HoleRadiusPercent is a double. This wrapper passes the value through unchanged and does
		/// no range check of its own.
		/// </summary>
		[ System.ComponentModel.Category("Behavior")]
		[ DXTypedStyleDescription(typeof(PieSeries), "HoleRadiusPercent")]
		public double HoleRadiusPercent {
			get { return GetValue<double>(PieSeries.HoleRadiusPercentProperty, typeof(PieSeries));}
			set { SetValue(PieSeries.HoleRadiusPercentProperty, value);}
		 }
		[ DXTypedStyleDescription(typeof(PieSeries), "HoleRadiusPercent")]
		[ System.ComponentModel.Category("Behavior")]
		public MarkupExtension HoleRadiusPercent_Source {
			get { return GetSource_(PieSeries.HoleRadiusPercentProperty);}
			set {SetSource(PieSeries.HoleRadiusPercentProperty, value);}
		 }

		/// <summary>
		/// LabelsResolveOverlappingMinIndent is an int. Like every setter here, this one forwards
		/// any value, including zero or a negative number, straight to SetValue.
		/// </summary>
		[ System.ComponentModel.Category("Behavior")]
		[ DXTypedStyleDescription(typeof(PieSeries), "LabelsResolveOverlappingMinIndent")]
		public int LabelsResolveOverlappingMinIndent {
			get { return GetValue<int>(PieSeries.LabelsResolveOverlappingMinIndentProperty, typeof(PieSeries));}
			set { SetValue(PieSeries.LabelsResolveOverlappingMinIndentProperty, value);}
		 }
		[ DXTypedStyleDescription(typeof(PieSeries), "LabelsResolveOverlappingMinIndent")]
		[ System.ComponentModel.Category("Behavior")]
		public MarkupExtension LabelsResolveOverlappingMinIndent_Source {
			get { return GetSource_(PieSeries.LabelsResolveOverlappingMinIndentProperty);}
			set {SetSource(PieSeries.LabelsResolveOverlappingMinIndentProperty, value);}
		 }

		/// <summary>
		/// In the Layout category. ExplodedDistance is a double.
		/// </summary>
		[ System.ComponentModel.Category("Layout")]
		[ DXTypedStyleDescription(typeof(PieSeries), "ExplodedDistance")]
		public double ExplodedDistance {
			get { return GetValue<double>(PieSeries.ExplodedDistanceProperty, typeof(PieSeries));}
			set { SetValue(PieSeries.ExplodedDistanceProperty, value);}
		 }
		[ DXTypedStyleDescription(typeof(PieSeries), "ExplodedDistance")]
		[ System.ComponentModel.Category("Layout")]
		public MarkupExtension ExplodedDistance_Source {
			get { return GetSource_(PieSeries.ExplodedDistanceProperty);}
			set {SetSource(PieSeries.ExplodedDistanceProperty, value);}
		 }

		/// <summary>
		/// LabelPosition takes a PieLabelPosition enum value, and the _Source twin can supply it
		/// through a markup extension instead.
		/// </summary>
		[ System.ComponentModel.Category("Layout")]
		[ DXTypedStyleDescription(typeof(PieSeries), "LabelPosition")]
		public PieLabelPosition LabelPosition {
			get { return GetValue<PieLabelPosition>(PieSeries.LabelPositionProperty, typeof(PieSeries));}
			set { SetValue(PieSeries.LabelPositionProperty, value);}
		 }
		[ DXTypedStyleDescription(typeof(PieSeries), "LabelPosition")]
		[ System.ComponentModel.Category("Layout")]
		public MarkupExtension LabelPosition_Source {
			get { return GetSource_(PieSeries.LabelPositionProperty);}
			set {SetSource(PieSeries.LabelPositionProperty, value);}
		 }

		/// <summary>
		/// This double key is separate from ExplodedDistanceProperty, so at this level setting one
		/// member leaves the other untouched.
		/// </summary>
		[ System.ComponentModel.Category("Layout")]
		[ DXTypedStyleDescription(typeof(PieSeries), "OthersPointExplodedDistance")]
		public double OthersPointExplodedDistance {
			get { return GetValue<double>(PieSeries.OthersPointExplodedDistanceProperty, typeof(PieSeries));}
			set { SetValue(PieSeries.OthersPointExplodedDistanceProperty, value);}
		 }
		[ DXTypedStyleDescription(typeof(PieSeries), "OthersPointExplodedDistance")]
		[ System.ComponentModel.Category("Layout")]
		public MarkupExtension OthersPointExplodedDistance_Source {
			get { return GetSource_(PieSeries.OthersPointExplodedDistanceProperty);}
			set {SetSource(PieSeries.OthersPointExplodedDistanceProperty, value);}
		 }

        /// <summary>
        /// Obsolete makes any use of this member raise a warning whose message points to
        /// SeriesLabel.TextPattern. EditorBrowsable(Never) and Browsable(false) also hide it from
        /// IntelliSense and property grids.
        /// </summary>
        [Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.")]
        [ System.ComponentModel.EditorBrowsable( System.ComponentModel.EditorBrowsableState.Never)]
        [ System.ComponentModel.Browsable(false)]
        [ DXTypedStyleDescription(typeof(PieSeries), "PercentOptions")]
        public PercentOptions PercentOptions {
            get { return GetValue<PercentOptions>(PieSeries.PercentOptionsProperty, typeof(PieSeries));}
            set { SetValue(PieSeries.PercentOptionsProperty, value);}
         }

        /// <summary>
        /// The _Source twin carries the same Obsolete and hiding attributes, so both ways of
        /// setting PercentOptionsProperty are flagged alike.
        /// </summary>
        [Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.")]
        [ System.ComponentModel.EditorBrowsable( System.ComponentModel.EditorBrowsableState.Never)]
        [ System.ComponentModel.Browsable(false)]
        [ DXTypedStyleDescription(typeof(PieSeries), "PercentOptions")]
        public MarkupExtension PercentOptions_Source {
            get { return GetSource_(PieSeries.PercentOptionsProperty);}
            set {SetSource(PieSeries.PercentOptionsProperty, value);}
        }

		/// <summary>
		/// SeriesTitleTextPattern is a string, and the wrapper passes it to SetValue as is, so null
		/// and empty text are forwarded unchanged.
		/// </summary>
		[ System.ComponentModel.Category("Presentation")]
		[ DXTypedStyleDescription(typeof(PieSeries), "SeriesTitleTextPattern")]
		public string SeriesTitleTextPattern {
			get { return GetValue<string>(PieSeries.SeriesTitleTextPatternProperty, typeof(PieSeries));}
			set { SetValue(PieSeries.SeriesTitleTextPatternProperty, value);}
		 }
		[ DXTypedStyleDescription(typeof(PieSeries), "SeriesTitleTextPattern")]
		[ System.ComponentModel.Category("Presentation")]
		public MarkupExtension SeriesTitleTextPattern_Source {
			get { return GetSource_(PieSeries.SeriesTitleTextPatternProperty);}
			set {SetSource(PieSeries.SeriesTitleTextPatternProperty, value);}
		 }

    }
}
