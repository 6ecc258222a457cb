/*
 * Maps the settings of SurfaceSeriesView onto typed properties of a style and of a trigger
 * extension, so each setting can be assigned by name in markup. Every getter calls the inherited
 * GetValue with a SurfaceSeriesView property key, the view type and the expected value type. Every
 * setter forwards the same key with the new value to SetValue. The style pairs each of its eight
 * properties with a MarkupExtension _Source that goes through GetSource_ and SetSource on that
 * key. The trigger extension repeats the eight typed properties without source forms, and no
 * fields are declared in either class.
 */
using System;
using DevExpress.Xpf.Charts.Native;
	namespace DevExpress.Xpf.Charts.TypedStyles {
		/// <summary>
		/// Style for SurfaceSeriesView built on Marker3DSeriesViewStyle. Its properties cover fill,
		/// markers, material, a drawing-point limit, visualization mode and a projection setting,
		/// grouped under Presentation and Behavior.
		/// </summary>
		public class SurfaceSeriesViewStyle : Marker3DSeriesViewStyle {
			/// <summary>
			/// Names SurfaceSeriesView as the target. Every key and typeof argument in this class
			/// names the same type, and they must stay in step if the target changes.
			/// </summary>
			protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Charts.SurfaceSeriesView); }
			/// <summary>
			/// BackFillStyle and FillStyle share the FillStyleBase type but use separate keys, so a
			/// style can give them different values. The attribute order here differs from
			/// FillStyle's but means the same.
			/// </summary>
			[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "BackFillStyle"), System.ComponentModel.Category("Presentation")]
			public FillStyleBase BackFillStyle { get { return this.GetValue<FillStyleBase>(DevExpress.Xpf.Charts.SurfaceSeriesView.BackFillStyleProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.BackFillStyleProperty, value); } }
			/// <summary>
			/// Source form of BackFillStyle; GetSource_ returns the stored MarkupExtension, not the
			/// FillStyleBase it would produce.
			/// </summary>
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "BackFillStyle")]
			public System.Windows.Markup.MarkupExtension BackFillStyle_Source { get { return GetSource_(DevExpress.Xpf.Charts.SurfaceSeriesView.BackFillStyleProperty); } set { SetSource(DevExpress.Xpf.Charts.SurfaceSeriesView.BackFillStyleProperty, value); } }
			/// <summary>
			/// FillStyle accepts any FillStyleBase, or null, and forwards it to SetValue unchanged.
			/// </summary>
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "FillStyle")]
			public FillStyleBase FillStyle { get { return this.GetValue<FillStyleBase>(DevExpress.Xpf.Charts.SurfaceSeriesView.FillStyleProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.FillStyleProperty, value); } }
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "FillStyle")]
			public System.Windows.Markup.MarkupExtension FillStyle_Source { get { return GetSource_(DevExpress.Xpf.Charts.SurfaceSeriesView.FillStyleProperty); } set { SetSource(DevExpress.Xpf.Charts.SurfaceSeriesView.FillStyleProperty, value); } }
			/// <summary>
			/// MarkerSize here reads SurfaceSeriesView.MarkerSizeProperty, not the
			/// Point3DSeriesView field of the same name, so the two styles' MarkerSize entries
			/// address different keys.
			/// </summary>
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "MarkerSize")]
			public double MarkerSize { get { return this.GetValue<System.Double>(DevExpress.Xpf.Charts.SurfaceSeriesView.MarkerSizeProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.MarkerSizeProperty, value); } }
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "MarkerSize")]
			public System.Windows.Markup.MarkupExtension MarkerSize_Source { get { return GetSource_(DevExpress.Xpf.Charts.SurfaceSeriesView.MarkerSizeProperty); } set { SetSource(DevExpress.Xpf.Charts.SurfaceSeriesView.MarkerSizeProperty, value); } }
			/// <summary>
			/// MarkerVisible has its own boolean key. In this class, setting MarkerSize does not
			/// touch visibility, and setting MarkerVisible does not touch size.
			/// </summary>
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "MarkerVisible")]
			public bool MarkerVisible { get { return this.GetValue<System.Boolean>(DevExpress.Xpf.Charts.SurfaceSeriesView.MarkerVisibleProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.MarkerVisibleProperty, value); } }
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "MarkerVisible")]
			public System.Windows.Markup.MarkupExtension MarkerVisible_Source { get { return GetSource_(DevExpress.Xpf.Charts.SurfaceSeriesView.MarkerVisibleProperty); } set { SetSource(DevExpress.Xpf.Charts.SurfaceSeriesView.MarkerVisibleProperty, value); } }
			/// <summary>
			/// Material takes a WPF Media3D Material, such as a DiffuseMaterial or a MaterialGroup,
			/// and passes it through as given.
			/// </summary>
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "Material")]
			public System.Windows.Media.Media3D.Material Material { get { return this.GetValue<System.Windows.Media.Media3D.Material>(DevExpress.Xpf.Charts.SurfaceSeriesView.MaterialProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.MaterialProperty, value); } }
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "Material")]
			public System.Windows.Markup.MarkupExtension Material_Source { get { return GetSource_(DevExpress.Xpf.Charts.SurfaceSeriesView.MaterialProperty); } set { SetSource(DevExpress.Xpf.Charts.SurfaceSeriesView.MaterialProperty, value); } }
			/// <summary>
			/// MaxDrawingPointCount is an int filed under Behavior. The setter does no range check,
			/// so zero or a negative count is stored as given.
			/// </summary>
			[System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "MaxDrawingPointCount")]
			public int MaxDrawingPointCount { get { return this.GetValue<System.Int32>(DevExpress.Xpf.Charts.SurfaceSeriesView.MaxDrawingPointCountProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.MaxDrawingPointCountProperty, value); } }
			[System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "MaxDrawingPointCount")]
			public System.Windows.Markup.MarkupExtension MaxDrawingPointCount_Source { get { return GetSource_(DevExpress.Xpf.Charts.SurfaceSeriesView.MaxDrawingPointCountProperty); } set { SetSource(DevExpress.Xpf.Charts.SurfaceSeriesView.MaxDrawingPointCountProperty, value); } }
			/// <summary>
			/// VisualizationMode takes a SurfaceVisualizationMode value. C# enums accept any cast
			/// underlying integer, so a value outside the declared members also passes through this
			/// setter.
			/// </summary>
			[System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "VisualizationMode")]
			public DevExpress.Xpf.Charts.SurfaceVisualizationMode VisualizationMode { get { return this.GetValue<DevExpress.Xpf.Charts.SurfaceVisualizationMode>(DevExpress.Xpf.Charts.SurfaceSeriesView.VisualizationModeProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.VisualizationModeProperty, value); } }
			[System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "VisualizationMode")]
			public System.Windows.Markup.MarkupExtension VisualizationMode_Source { get { return GetSource_(DevExpress.Xpf.Charts.SurfaceSeriesView.VisualizationModeProperty); } set { SetSource(DevExpress.Xpf.Charts.SurfaceSeriesView.VisualizationModeProperty, value); } }
			/// <summary>
			/// XOYProjectionOptions holds a ProjectionOptions object under Presentation. The
			/// accessor neither reads nor validates its members.
			/// </summary>
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "XOYProjectionOptions")]
			public ProjectionOptions XOYProjectionOptions { get { return this.GetValue<ProjectionOptions>(DevExpress.Xpf.Charts.SurfaceSeriesView.XOYProjectionOptionsProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.XOYProjectionOptionsProperty, value); } }
			/// <summary>
			/// Source form of XOYProjectionOptions, the last of the eight pairs in this style.
			/// </summary>
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "XOYProjectionOptions")]
			public System.Windows.Markup.MarkupExtension XOYProjectionOptions_Source { get { return GetSource_(DevExpress.Xpf.Charts.SurfaceSeriesView.XOYProjectionOptionsProperty); } set { SetSource(DevExpress.Xpf.Charts.SurfaceSeriesView.XOYProjectionOptionsProperty, value); } }
		}
		/// <summary>
		/// Trigger counterpart built on Marker3DSeriesViewTriggerExtension. It has the same eight
		/// typed properties, keys and categories as the style, but no _Source members and no
		/// GetTargetType override, so each value is supplied directly.
		/// </summary>
		public class SurfaceSeriesViewTriggerExtension : Marker3DSeriesViewTriggerExtension {
			/// <summary>
			/// Uses BackFillStyleProperty, the same key as the style's BackFillStyle, so a trigger
			/// and a style that set it address one setting.
			/// </summary>
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "BackFillStyle")]
			public FillStyleBase BackFillStyle { get { return this.GetValue<FillStyleBase>(DevExpress.Xpf.Charts.SurfaceSeriesView.BackFillStyleProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.BackFillStyleProperty, value); } }
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "FillStyle")]
			public FillStyleBase FillStyle { get { return this.GetValue<FillStyleBase>(DevExpress.Xpf.Charts.SurfaceSeriesView.FillStyleProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.FillStyleProperty, value); } }
			/// <summary>
			/// MarkerSize is a double forwarded as given, keyed like the style's surface entry.
			/// </summary>
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "MarkerSize")]
			public double MarkerSize { get { return this.GetValue<System.Double>(DevExpress.Xpf.Charts.SurfaceSeriesView.MarkerSizeProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.MarkerSizeProperty, value); } }
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "MarkerVisible")]
			public bool MarkerVisible { get { return this.GetValue<System.Boolean>(DevExpress.Xpf.Charts.SurfaceSeriesView.MarkerVisibleProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.MarkerVisibleProperty, value); } }
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "Material")]
			public System.Windows.Media.Media3D.Material Material { get { return this.GetValue<System.Windows.Media.Media3D.Material>(DevExpress.Xpf.Charts.SurfaceSeriesView.MaterialProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.MaterialProperty, value); } }
			/// <summary>
			/// As in the style, MaxDrawingPointCount is an int with no range check in this
			/// accessor.
			/// </summary>
			[System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "MaxDrawingPointCount")]
			public int MaxDrawingPointCount { get { return this.GetValue<System.Int32>(DevExpress.Xpf.Charts.SurfaceSeriesView.MaxDrawingPointCountProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.MaxDrawingPointCountProperty, value); } }
			[System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "VisualizationMode")]
			public DevExpress.Xpf.Charts.SurfaceVisualizationMode VisualizationMode { get { return this.GetValue<DevExpress.Xpf.Charts.SurfaceVisualizationMode>(DevExpress.Xpf.Charts.SurfaceSeriesView.VisualizationModeProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.VisualizationModeProperty, value); } }
			/// <summary>
			/// Last typed property of the trigger; XOYProjectionOptions is forwarded without its
			/// members being read.
			/// </summary>
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SurfaceSeriesView), "XOYProjectionOptions")]
			public ProjectionOptions XOYProjectionOptions { get { return this.GetValue<ProjectionOptions>(DevExpress.Xpf.Charts.SurfaceSeriesView.XOYProjectionOptionsProperty, typeof(DevExpress.Xpf.Charts.SurfaceSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.SurfaceSeriesView.XOYProjectionOptionsProperty, value); } }
		}
	}
