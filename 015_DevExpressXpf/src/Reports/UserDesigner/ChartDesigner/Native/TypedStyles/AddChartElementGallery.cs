/*
 * Exposes five AddChartElementGallery dependency properties as typed CLR properties, once on a
 * trigger extension and once on a gallery style: three DataTemplate dialog templates, plus
 * ChartNode and SelectedNode. Each getter passes the dependency property and its owner type to
 * GetValue<T>, and each setter passes the value to SetValue. Both classes therefore address the
 * same dependency properties and hold no fields of their own. The style also adds a
 * MarkupExtension-typed _Source twin for every property, routed through GetSource_ and SetSource.
 * A value can then be given either directly or by markup extension.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles.AddChartElementGalleryStyle;
	using DevExpress.Xpf.TypedStyles;
	
	/// <summary>
	/// Derives from the Bars GalleryTriggerExtension and declares only AddChartElementGallery's own
	/// five properties; unlike the style below, it has no _Source twins.
	/// </summary>
	public class AddChartElementGalleryTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.GalleryTriggerExtension {
		/// <summary>
		/// Each attribute names AddChartElementGallery and a string equal to the name of the
		/// property it marks; the matching _Source twin in the style carries an identical
		/// attribute.
		/// </summary>
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "AddAnnotationControlDialogServiceTemplate")]
		public DataTemplate AddAnnotationControlDialogServiceTemplate { 
			get { return this.GetValue<DataTemplate>(AddChartElementGallery.AddAnnotationControlDialogServiceTemplateProperty, typeof(AddChartElementGallery)); }
			set { SetValue(AddChartElementGallery.AddAnnotationControlDialogServiceTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "AddIndicatorControlDialogServiceTemplate")]
		public DataTemplate AddIndicatorControlDialogServiceTemplate { 
			get { return this.GetValue<DataTemplate>(AddChartElementGallery.AddIndicatorControlDialogServiceTemplateProperty, typeof(AddChartElementGallery)); }
			set { SetValue(AddChartElementGallery.AddIndicatorControlDialogServiceTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "AddSeriesControlDialogServiceTemplate")]
		public DataTemplate AddSeriesControlDialogServiceTemplate { 
			get { return this.GetValue<DataTemplate>(AddChartElementGallery.AddSeriesControlDialogServiceTemplateProperty, typeof(AddChartElementGallery)); }
			set { SetValue(AddChartElementGallery.AddSeriesControlDialogServiceTemplateProperty, value); }
		}
		/// <summary>
		/// ChartNode and SelectedNode follow the same get/set pattern. SelectedNode is typed as the
		/// ChartElementNodeBase base class, so any subclass of it can be assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "ChartNode")]
		public ChartNode ChartNode { 
			get { return this.GetValue<ChartNode>(AddChartElementGallery.ChartNodeProperty, typeof(AddChartElementGallery)); }
			set { SetValue(AddChartElementGallery.ChartNodeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "SelectedNode")]
		public ChartElementNodeBase SelectedNode { 
			get { return this.GetValue<ChartElementNodeBase>(AddChartElementGallery.SelectedNodeProperty, typeof(AddChartElementGallery)); }
			set { SetValue(AddChartElementGallery.SelectedNodeProperty, value); }
		}
	}

	#region #ME
	/// <summary>
	/// Derives from the Bars GalleryStyle and narrows the target type below; the members declared
	/// here cover only AddChartElementGallery's five properties and their twins.
	/// </summary>
	public class AddChartElementGalleryStyle : DevExpress.Xpf.Bars.TypedStyles.GalleryStyle {
		/// <summary>
		/// Returns AddChartElementGallery, overriding the target type inherited from GalleryStyle.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(AddChartElementGallery);
		}
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "AddAnnotationControlDialogServiceTemplate")]
		public DataTemplate AddAnnotationControlDialogServiceTemplate { 
			get { return this.GetValue<DataTemplate>(AddChartElementGallery.AddAnnotationControlDialogServiceTemplateProperty, typeof(AddChartElementGallery)); }
			set { SetValue(AddChartElementGallery.AddAnnotationControlDialogServiceTemplateProperty, value); }
		}
		/// <summary>
		/// Each _Source property is the markup-extension twin of the typed property just above it,
		/// and both pass the same dependency property. Setting either one in a style therefore
		/// addresses the same value.
		/// </summary>
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "AddAnnotationControlDialogServiceTemplate")]
		public MarkupExtension AddAnnotationControlDialogServiceTemplate_Source { 
			// Reads back through GetSource_ with the same dependency property key; the result is
			// typed MarkupExtension, not DataTemplate.
			get { return GetSource_(AddChartElementGallery.AddAnnotationControlDialogServiceTemplateProperty); }
			// SetSource receives the markup extension object itself, not an evaluated
			// DataTemplate.
			set { SetSource(AddChartElementGallery.AddAnnotationControlDialogServiceTemplateProperty, value); } 
		}
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "AddIndicatorControlDialogServiceTemplate")]
		public DataTemplate AddIndicatorControlDialogServiceTemplate { 
			get { return this.GetValue<DataTemplate>(AddChartElementGallery.AddIndicatorControlDialogServiceTemplateProperty, typeof(AddChartElementGallery)); }
			set { SetValue(AddChartElementGallery.AddIndicatorControlDialogServiceTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "AddIndicatorControlDialogServiceTemplate")]
		public MarkupExtension AddIndicatorControlDialogServiceTemplate_Source { 
			get { return GetSource_(AddChartElementGallery.AddIndicatorControlDialogServiceTemplateProperty); }
			set { SetSource(AddChartElementGallery.AddIndicatorControlDialogServiceTemplateProperty, value); } 
		}
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "AddSeriesControlDialogServiceTemplate")]
		public DataTemplate AddSeriesControlDialogServiceTemplate { 
			get { return this.GetValue<DataTemplate>(AddChartElementGallery.AddSeriesControlDialogServiceTemplateProperty, typeof(AddChartElementGallery)); }
			set { SetValue(AddChartElementGallery.AddSeriesControlDialogServiceTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "AddSeriesControlDialogServiceTemplate")]
		public MarkupExtension AddSeriesControlDialogServiceTemplate_Source { 
			get { return GetSource_(AddChartElementGallery.AddSeriesControlDialogServiceTemplateProperty); }
			set { SetSource(AddChartElementGallery.AddSeriesControlDialogServiceTemplateProperty, value); } 
		}
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "ChartNode")]
		public ChartNode ChartNode { 
			get { return this.GetValue<ChartNode>(AddChartElementGallery.ChartNodeProperty, typeof(AddChartElementGallery)); }
			set { SetValue(AddChartElementGallery.ChartNodeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "ChartNode")]
		public MarkupExtension ChartNode_Source { 
			get { return GetSource_(AddChartElementGallery.ChartNodeProperty); }
			set { SetSource(AddChartElementGallery.ChartNodeProperty, value); } 
		}
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "SelectedNode")]
		public ChartElementNodeBase SelectedNode { 
			get { return this.GetValue<ChartElementNodeBase>(AddChartElementGallery.SelectedNodeProperty, typeof(AddChartElementGallery)); }
			set { SetValue(AddChartElementGallery.SelectedNodeProperty, value); }
		}
		/// <summary>
		/// SelectedNode_Source lets the selected node be supplied by a markup extension, for
		/// example a binding, instead of a fixed ChartElementNodeBase instance.
		/// </summary>
		[DXTypedStyleDescription(typeof(AddChartElementGallery), "SelectedNode")]
		public MarkupExtension SelectedNode_Source { 
			get { return GetSource_(AddChartElementGallery.SelectedNodeProperty); }
			set { SetSource(AddChartElementGallery.SelectedNodeProperty, value); } 
		}
	}
	#endregion #ME
}
