/*
 * Typed trigger and style classes for the report designer's field list controls. Value properties
 * read and write the controls' dependency properties through GetValue and SetValue, passing the
 * owning control type. Each *_Source property stores a MarkupExtension for the same dependency
 * property through GetSource_ and SetSource. InteractiveReportDesignerFieldListControlStyle
 * derives from ReportDesignerFieldListControlStyle, and its trigger extension derives from
 * ReportDesignerFieldListControlTriggerExtension. Both inherit their base members and add Diagram,
 * Report and SelectedDiagramItem, which are registered on
 * InteractiveReportDesignerFieldListControl.
 */
using System.Collections.Generic;
using DevExpress.Xpf.Reports.UserDesigner.FieldList;
namespace DevExpress.Xpf.Reports.UserDesigner.FieldList.TypedStyles {
	using System;
	using System.ComponentModel.Design.Serialization;
	using System.Collections;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.Controls;
	using System.Windows.Media.Animation;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Trigger conditions on ReportDesignerFieldListControl: Nodes, SelectedItem and ShowBorder.
	/// Each is a plain value with no MarkupExtension form.
	/// </summary>
	public class ReportDesignerFieldListControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		/// <summary>
		/// Nodes is typed as a sequence of FieldListNodeBase, so a trigger value assigned here has
		/// to be an IEnumerable of those nodes.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerFieldListControl),"Nodes")]
		public System.Collections.Generic.IEnumerable<DevExpress.Xpf.Reports.UserDesigner.FieldList.FieldListNodeBase> Nodes {
			get { return GetValue<System.Collections.Generic.IEnumerable<DevExpress.Xpf.Reports.UserDesigner.FieldList.FieldListNodeBase>>(ReportDesignerFieldListControl.NodesProperty, typeof(ReportDesignerFieldListControl)); }
			set { SetValue(ReportDesignerFieldListControl.NodesProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerFieldListControl),"SelectedItem")]
		public DevExpress.Xpf.Reports.UserDesigner.FieldList.FieldListNodeBase SelectedItem {
			get { return GetValue<DevExpress.Xpf.Reports.UserDesigner.FieldList.FieldListNodeBase>(ReportDesignerFieldListControl.SelectedItemProperty, typeof(ReportDesignerFieldListControl)); }
			set { SetValue(ReportDesignerFieldListControl.SelectedItemProperty,value); }
		}
		/// <summary>
		/// Bool-typed condition on ReportDesignerFieldListControl.ShowBorderProperty, read through
		/// GetValue&lt;bool&gt;.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerFieldListControl),"ShowBorder")]
		public bool ShowBorder {
			get { return GetValue<bool>(ReportDesignerFieldListControl.ShowBorderProperty, typeof(ReportDesignerFieldListControl)); }
			set { SetValue(ReportDesignerFieldListControl.ShowBorderProperty, value); }
		}
	}
	/// <summary>
	/// Builds on ReportDesignerFieldListControlStyle, so setters declared there carry over. It adds
	/// three properties that are registered only on the interactive field list control.
	/// </summary>
	public class InteractiveReportDesignerFieldListControlStyle : ReportDesignerFieldListControlStyle {
		/// <summary>
		/// Retargets the inherited style at InteractiveReportDesignerFieldListControl.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(InteractiveReportDesignerFieldListControl);
		}
		/// <summary>
		/// Diagram takes an IDiagramControl. Diagram_Source below lets a style supply it from a
		/// MarkupExtension, such as a binding, instead of a fixed instance.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(InteractiveReportDesignerFieldListControl),"Diagram")]
		public DevExpress.Diagram.Core.IDiagramControl Diagram {
			get { return GetValue<DevExpress.Diagram.Core.IDiagramControl>(InteractiveReportDesignerFieldListControl.DiagramProperty, typeof(InteractiveReportDesignerFieldListControl)); }
			set { SetValue(InteractiveReportDesignerFieldListControl.DiagramProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(InteractiveReportDesignerFieldListControl),"Diagram")]
		public MarkupExtension Diagram_Source {
			get { return GetSource_(InteractiveReportDesignerFieldListControl.DiagramProperty); }
			set { SetSource(InteractiveReportDesignerFieldListControl.DiagramProperty,value); }
		}
		/// <summary>
		/// Report holds an XtraReport and is read and written on
		/// InteractiveReportDesignerFieldListControl.ReportProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(InteractiveReportDesignerFieldListControl),"Report")]
		public DevExpress.XtraReports.UI.XtraReport Report {
			get { return GetValue<DevExpress.XtraReports.UI.XtraReport>(InteractiveReportDesignerFieldListControl.ReportProperty, typeof(InteractiveReportDesignerFieldListControl)); }
			set { SetValue(InteractiveReportDesignerFieldListControl.ReportProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(InteractiveReportDesignerFieldListControl),"Report")]
		public MarkupExtension Report_Source {
			get { return GetSource_(InteractiveReportDesignerFieldListControl.ReportProperty); }
			set { SetSource(InteractiveReportDesignerFieldListControl.ReportProperty,value); }
		}
		/// <summary>
		/// SelectedDiagramItem is a DiagramItem. It is separate from the FieldListNodeBase
		/// SelectedItem on the base trigger extension: one refers to a diagram element, the other
		/// to a field list node.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(InteractiveReportDesignerFieldListControl),"SelectedDiagramItem")]
		public DevExpress.Xpf.Diagram.DiagramItem SelectedDiagramItem {
			get { return GetValue<DevExpress.Xpf.Diagram.DiagramItem>(InteractiveReportDesignerFieldListControl.SelectedDiagramItemProperty, typeof(InteractiveReportDesignerFieldListControl)); }
			set { SetValue(InteractiveReportDesignerFieldListControl.SelectedDiagramItemProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(InteractiveReportDesignerFieldListControl),"SelectedDiagramItem")]
		public MarkupExtension SelectedDiagramItem_Source {
			get { return GetSource_(InteractiveReportDesignerFieldListControl.SelectedDiagramItemProperty); }
			set { SetSource(InteractiveReportDesignerFieldListControl.SelectedDiagramItemProperty,value); }
		}
	}
	/// <summary>
	/// Adds Diagram, Report and SelectedDiagramItem as trigger values on top of Nodes, SelectedItem
	/// and ShowBorder from ReportDesignerFieldListControlTriggerExtension.
	/// </summary>
	public class InteractiveReportDesignerFieldListControlTriggerExtension : ReportDesignerFieldListControlTriggerExtension {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(InteractiveReportDesignerFieldListControl),"Diagram")]
		public DevExpress.Diagram.Core.IDiagramControl Diagram {
			get { return GetValue<DevExpress.Diagram.Core.IDiagramControl>(InteractiveReportDesignerFieldListControl.DiagramProperty, typeof(InteractiveReportDesignerFieldListControl)); }
			set { SetValue(InteractiveReportDesignerFieldListControl.DiagramProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(InteractiveReportDesignerFieldListControl),"Report")]
		public DevExpress.XtraReports.UI.XtraReport Report {
			get { return GetValue<DevExpress.XtraReports.UI.XtraReport>(InteractiveReportDesignerFieldListControl.ReportProperty, typeof(InteractiveReportDesignerFieldListControl)); }
			set { SetValue(InteractiveReportDesignerFieldListControl.ReportProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(InteractiveReportDesignerFieldListControl),"SelectedDiagramItem")]
		public DevExpress.Xpf.Diagram.DiagramItem SelectedDiagramItem {
			get { return GetValue<DevExpress.Xpf.Diagram.DiagramItem>(InteractiveReportDesignerFieldListControl.SelectedDiagramItemProperty, typeof(InteractiveReportDesignerFieldListControl)); }
			set { SetValue(InteractiveReportDesignerFieldListControl.SelectedDiagramItemProperty,value); }
		}
	}

}
