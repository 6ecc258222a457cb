/*
 * Gives LineSeries2D a typed style and a trigger extension whose members wrap its line, marker,
 * animation and isolated-point dependency properties. Each wrapper forwards to GetValue or
 * SetValue with a LineSeries2D property key and typeof(LineSeries2D). For each value, the style
 * also adds a MarkupExtension twin ending in _Source, routed through GetSource_ and SetSource on
 * the same key. The trigger extension has no such twins. Instead it adds two hidden members for
 * ActualLineStyleProperty and ActualLineThicknessProperty, which the style class does not expose.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.Native;
using System.Windows.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows.Media.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Charts.TypedStyles {
    /// <summary>
    /// Derives from MarkerSeries2DStyle, so the members declared there sit alongside the ones
    /// below. SplineSeries2DStyle in turn derives from this class and inherits all of them.
    /// </summary>
    public class LineSeries2DStyle : MarkerSeries2DStyle {
        /// <summary>
        /// Reports LineSeries2D as the target. A derived style may override this while still using
        /// the LineSeries2D keys below.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(LineSeries2D);}
		/// <summary>
		/// The Presentation category groups this member with the marker members in a property grid.
		/// </summary>
		[ System.ComponentModel.Category("Presentation")]
		[ DXTypedStyleDescription(typeof(LineSeries2D), "LineStyle")]
		public LineStyle LineStyle {
			get { return GetValue<LineStyle>(LineSeries2D.LineStyleProperty, typeof(LineSeries2D));}
			set { SetValue(LineSeries2D.LineStyleProperty, value);}
		 }
		/// <summary>
		/// Same LineStyleProperty key as LineStyle, but takes a markup extension instead of a
		/// LineStyle instance.
		/// </summary>
		[ DXTypedStyleDescription(typeof(LineSeries2D), "LineStyle")]
		[ System.ComponentModel.Category("Presentation")]
		public MarkupExtension LineStyle_Source {
			get { return GetSource_(LineSeries2D.LineStyleProperty);}
			set {SetSource(LineSeries2D.LineStyleProperty, value);}
		 }

		/// <summary>
		/// MarkerModel is typed as Marker2DModel, so any subclass of it can be assigned through
		/// this setter.
		/// </summary>
		[ System.ComponentModel.Category("Presentation")]
		[ DXTypedStyleDescription(typeof(LineSeries2D), "MarkerModel")]
		public Marker2DModel MarkerModel {
			get { return GetValue<Marker2DModel>(LineSeries2D.MarkerModelProperty, typeof(LineSeries2D));}
			set { SetValue(LineSeries2D.MarkerModelProperty, value);}
		 }
		/// <summary>
		/// Markup extension form of MarkerModel on MarkerModelProperty.
		/// </summary>
		[ DXTypedStyleDescription(typeof(LineSeries2D), "MarkerModel")]
		[ System.ComponentModel.Category("Presentation")]
		public MarkupExtension MarkerModel_Source {
			get { return GetSource_(LineSeries2D.MarkerModelProperty);}
			set {SetSource(LineSeries2D.MarkerModelProperty, value);}
		 }

		/// <summary>
		/// MarkerSize is an int. GetValue&lt;int&gt; and the setter's parameter type have to agree
		/// with how MarkerSizeProperty is declared.
		/// </summary>
		[ System.ComponentModel.Category("Presentation")]
		[ DXTypedStyleDescription(typeof(LineSeries2D), "MarkerSize")]
		public int MarkerSize {
			get { return GetValue<int>(LineSeries2D.MarkerSizeProperty, typeof(LineSeries2D));}
			set { SetValue(LineSeries2D.MarkerSizeProperty, value);}
		 }
		/// <summary>
		/// Markup extension form of MarkerSize, so the size can come from a markup extension
		/// instead of a fixed number.
		/// </summary>
		[ DXTypedStyleDescription(typeof(LineSeries2D), "MarkerSize")]
		[ System.ComponentModel.Category("Presentation")]
		public MarkupExtension MarkerSize_Source {
			get { return GetSource_(LineSeries2D.MarkerSizeProperty);}
			set {SetSource(LineSeries2D.MarkerSizeProperty, value);}
		 }

		/// <summary>
		/// MarkerVisible wraps a bool key, and the wrapper forwards true or false to SetValue
		/// unchanged.
		/// </summary>
		[ System.ComponentModel.Category("Presentation")]
		[ DXTypedStyleDescription(typeof(LineSeries2D), "MarkerVisible")]
		public bool MarkerVisible {
			get { return GetValue<bool>(LineSeries2D.MarkerVisibleProperty, typeof(LineSeries2D));}
			set { SetValue(LineSeries2D.MarkerVisibleProperty, value);}
		 }
		/// <summary>
		/// Markup extension form of MarkerVisible on the same key.
		/// </summary>
		[ DXTypedStyleDescription(typeof(LineSeries2D), "MarkerVisible")]
		[ System.ComponentModel.Category("Presentation")]
		public MarkupExtension MarkerVisible_Source {
			get { return GetSource_(LineSeries2D.MarkerVisibleProperty);}
			set {SetSource(LineSeries2D.MarkerVisibleProperty, value);}
		 }

		/// <summary>
		/// In the Animation category. The point animation is typed as Marker2DAnimationBase, so any
		/// subclass of it can be assigned.
		/// </summary>
		[ System.ComponentModel.Category("Animation")]
		[ DXTypedStyleDescription(typeof(LineSeries2D), "PointAnimation")]
		public Marker2DAnimationBase PointAnimation {
			get { return GetValue<Marker2DAnimationBase>(LineSeries2D.PointAnimationProperty, typeof(LineSeries2D));}
			set { SetValue(LineSeries2D.PointAnimationProperty, value);}
		 }
		/// <summary>
		/// Markup extension form of PointAnimation on PointAnimationProperty.
		/// </summary>
		[ DXTypedStyleDescription(typeof(LineSeries2D), "PointAnimation")]
		[ System.ComponentModel.Category("Animation")]
		public MarkupExtension PointAnimation_Source {
			get { return GetSource_(LineSeries2D.PointAnimationProperty);}
			set {SetSource(LineSeries2D.PointAnimationProperty, value);}
		 }

		/// <summary>
		/// The series animation uses Line2DAnimationBase, a different base type from the point
		/// animation, so a value of one cannot be assigned to the other.
		/// </summary>
		[ System.ComponentModel.Category("Animation")]
		[ DXTypedStyleDescription(typeof(LineSeries2D), "SeriesAnimation")]
		public Line2DAnimationBase SeriesAnimation {
			get { return GetValue<Line2DAnimationBase>(LineSeries2D.SeriesAnimationProperty, typeof(LineSeries2D));}
			set { SetValue(LineSeries2D.SeriesAnimationProperty, value);}
		 }
		/// <summary>
		/// Markup extension form of SeriesAnimation on SeriesAnimationProperty.
		/// </summary>
		[ DXTypedStyleDescription(typeof(LineSeries2D), "SeriesAnimation")]
		[ System.ComponentModel.Category("Animation")]
		public MarkupExtension SeriesAnimation_Source {
			get { return GetSource_(LineSeries2D.SeriesAnimationProperty);}
			set {SetSource(LineSeries2D.SeriesAnimationProperty, value);}
		 }

		/// <summary>
		/// In the Behavior category, unlike the members above. ShowIsolatedPoints wraps a bool key.
		/// </summary>
		[ System.ComponentModel.Category("Behavior")]
		[ DXTypedStyleDescription(typeof(LineSeries2D), "ShowIsolatedPoints")]
		public bool ShowIsolatedPoints {
			get { return GetValue<bool>(LineSeries2D.ShowIsolatedPointsProperty, typeof(LineSeries2D));}
			set { SetValue(LineSeries2D.ShowIsolatedPointsProperty, value);}
		 }
		/// <summary>
		/// Markup extension form of ShowIsolatedPoints on the same key.
		/// </summary>
		[ DXTypedStyleDescription(typeof(LineSeries2D), "ShowIsolatedPoints")]
		[ System.ComponentModel.Category("Behavior")]
		public MarkupExtension ShowIsolatedPoints_Source {
			get { return GetSource_(LineSeries2D.ShowIsolatedPointsProperty);}
			set {SetSource(LineSeries2D.ShowIsolatedPointsProperty, value);}
		 }

    }

    /// <summary>
    /// Trigger counterpart derived from MarkerSeries2DTriggerExtension, with the same value members
    /// and keys as the style. SplineSeries2DTriggerExtension derives from it.
    /// </summary>
    public class LineSeries2DTriggerExtension : MarkerSeries2DTriggerExtension {
        /// <summary>
        /// Same LineStyleProperty key and owner type as the style's LineStyle.
        /// </summary>
        [ System.ComponentModel.Category("Presentation")]
        [ DXTypedStyleDescription(typeof(LineSeries2D), "LineStyle")]
        public LineStyle LineStyle {
            get { return GetValue<LineStyle>(LineSeries2D.LineStyleProperty, typeof(LineSeries2D));}
            set { SetValue(LineSeries2D.LineStyleProperty, value);}
         }

        /// <summary>
        /// Same MarkerModelProperty key as the style member.
        /// </summary>
        [ System.ComponentModel.Category("Presentation")]
        [ DXTypedStyleDescription(typeof(LineSeries2D), "MarkerModel")]
        public Marker2DModel MarkerModel {
            get { return GetValue<Marker2DModel>(LineSeries2D.MarkerModelProperty, typeof(LineSeries2D));}
            set { SetValue(LineSeries2D.MarkerModelProperty, value);}
         }

        /// <summary>
        /// Same int-typed MarkerSizeProperty key as the style member.
        /// </summary>
        [ System.ComponentModel.Category("Presentation")]
        [ DXTypedStyleDescription(typeof(LineSeries2D), "MarkerSize")]
        public int MarkerSize {
            get { return GetValue<int>(LineSeries2D.MarkerSizeProperty, typeof(LineSeries2D));}
            set { SetValue(LineSeries2D.MarkerSizeProperty, value);}
         }

        /// <summary>
        /// Same bool-typed MarkerVisibleProperty key as the style member.
        /// </summary>
        [ System.ComponentModel.Category("Presentation")]
        [ DXTypedStyleDescription(typeof(LineSeries2D), "MarkerVisible")]
        public bool MarkerVisible {
            get { return GetValue<bool>(LineSeries2D.MarkerVisibleProperty, typeof(LineSeries2D));}
            set { SetValue(LineSeries2D.MarkerVisibleProperty, value);}
         }

        /// <summary>
        /// Same key and Marker2DAnimationBase type as the style's PointAnimation.
        /// </summary>
        [ System.ComponentModel.Category("Animation")]
        [ DXTypedStyleDescription(typeof(LineSeries2D), "PointAnimation")]
        public Marker2DAnimationBase PointAnimation {
            get { return GetValue<Marker2DAnimationBase>(LineSeries2D.PointAnimationProperty, typeof(LineSeries2D));}
            set { SetValue(LineSeries2D.PointAnimationProperty, value);}
         }

        /// <summary>
        /// Same key and Line2DAnimationBase type as the style's SeriesAnimation.
        /// </summary>
        [ System.ComponentModel.Category("Animation")]
        [ DXTypedStyleDescription(typeof(LineSeries2D), "SeriesAnimation")]
        public Line2DAnimationBase SeriesAnimation {
            get { return GetValue<Line2DAnimationBase>(LineSeries2D.SeriesAnimationProperty, typeof(LineSeries2D));}
            set { SetValue(LineSeries2D.SeriesAnimationProperty, value);}
         }

        /// <summary>
        /// Same ShowIsolatedPointsProperty key as the style member.
        /// </summary>
        [ System.ComponentModel.Category("Behavior")]
        [ DXTypedStyleDescription(typeof(LineSeries2D), "ShowIsolatedPoints")]
        public bool ShowIsolatedPoints {
            get { return GetValue<bool>(LineSeries2D.ShowIsolatedPointsProperty, typeof(LineSeries2D));}
            set { SetValue(LineSeries2D.ShowIsolatedPointsProperty, value);}
         }

        /// <summary>
        /// EditorBrowsable(Never) and Browsable(false) keep this member out of IntelliSense and
        /// property grids, while it stays public and callable from code.
        /// </summary>
        [ System.ComponentModel.EditorBrowsable( System.ComponentModel.EditorBrowsableState.Never)]
        [ System.ComponentModel.Browsable(false)]
        [ DXTypedStyleDescription(typeof(LineSeries2D), "ActualLineStyle")]
        public LineStyle ActualLineStyle {
            get { return GetValue<LineStyle>(LineSeries2D.ActualLineStyleProperty, typeof(LineSeries2D));}
            set { SetValue(LineSeries2D.ActualLineStyleProperty, value);}
         }

        /// <summary>
        /// ActualLineThickness wraps an int key and is hidden the same way. Neither Actual member
        /// has a counterpart in LineSeries2DStyle.
        /// </summary>
        [ System.ComponentModel.EditorBrowsable( System.ComponentModel.EditorBrowsableState.Never)]
        [ System.ComponentModel.Browsable(false)]
        [ DXTypedStyleDescription(typeof(LineSeries2D), "ActualLineThickness")]
        public int ActualLineThickness {
            get { return GetValue<int>(LineSeries2D.ActualLineThicknessProperty, typeof(LineSeries2D));}
            set { SetValue(LineSeries2D.ActualLineThicknessProperty, value);}
         }
    }
}
