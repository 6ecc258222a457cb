/*
 * Declares the XRChartDiagramItem typed-style pair, with the style first and the trigger extension
 * second, each deriving from the matching XRDiagramLogicRootItem class. Both expose
 * ChartDesignerDialogServiceTemplate, a DataTemplate, through GetValue<T> and SetValue. Only the
 * style adds the MarkupExtension _Source twin, and DesignerXRChartDiagramItem's pair derives from
 * these classes.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles.XRChartDiagramItemStyle;
	using DevExpress.Xpf.TypedStyles;
	
	/// <summary>
	/// Sits in the style chain XRControlDiagramItemStyle, SimpleXRControlDiagramItemBaseStyle,
	/// XRDiagramLogicRootItemStyle, this class, then DesignerXRChartDiagramItemStyle.
	/// </summary>
	public class XRChartDiagramItemStyle : XRDiagramLogicRootItemStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(XRChartDiagramItem);
		}
		[DXTypedStyleDescription(typeof(XRChartDiagramItem), "ChartDesignerDialogServiceTemplate")]
		public DataTemplate ChartDesignerDialogServiceTemplate { 
			get { return this.GetValue<DataTemplate>(XRChartDiagramItem.ChartDesignerDialogServiceTemplateProperty, typeof(XRChartDiagramItem)); }
			set { SetValue(XRChartDiagramItem.ChartDesignerDialogServiceTemplateProperty, value); }
		}
		/// <summary>
		/// The _Source twin lets the dialog template come from a markup extension, such as a
		/// resource lookup, instead of a fixed template.
		/// </summary>
		[DXTypedStyleDescription(typeof(XRChartDiagramItem), "ChartDesignerDialogServiceTemplate")]
		public MarkupExtension ChartDesignerDialogServiceTemplate_Source { 
			get { return GetSource_(XRChartDiagramItem.ChartDesignerDialogServiceTemplateProperty); }
			set { SetSource(XRChartDiagramItem.ChartDesignerDialogServiceTemplateProperty, value); } 
		}
	}
	
	public class XRChartDiagramItemTriggerExtension : DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles.XRDiagramLogicRootItemTriggerExtension {
		[DXTypedStyleDescription(typeof(XRChartDiagramItem), "ChartDesignerDialogServiceTemplate")]
		public DataTemplate ChartDesignerDialogServiceTemplate { 
			get { return this.GetValue<DataTemplate>(XRChartDiagramItem.ChartDesignerDialogServiceTemplateProperty, typeof(XRChartDiagramItem)); }
			set { SetValue(XRChartDiagramItem.ChartDesignerDialogServiceTemplateProperty, value); }
		}
	}
}
