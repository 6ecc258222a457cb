/*
 * Defines a typed style, with no trigger extension, for ReportDesignerFieldListControl. Its three
 * properties are Nodes, SelectedItem and ShowBorder. Each reads through GetValue<T> and writes
 * through SetValue on the control's dependency properties. Each also has a _Source twin that takes
 * a MarkupExtension for the same property.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.FieldList.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.FieldList.TypedStyles.ReportDesignerFieldListControlStyle;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Xpf.Reports.UserDesigner.FieldList;
	using System.Collections.Generic;
	using System.Windows.Controls;
	
	/// <summary>
	/// Derives straight from the WPF ControlStyle rather than from another report-designer style;
	/// GetTargetType is the only inherited member it overrides.
	/// </summary>
	public class ReportDesignerFieldListControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override Type GetTargetType()
		{
			return typeof(ReportDesignerFieldListControl);
		}
		/// <summary>
		/// Nodes accepts any IEnumerable&lt;FieldListNodeBase&gt;, such as a list or an array of
		/// nodes; SelectedItem below holds a single node of the same base type.
		/// </summary>
		[DXTypedStyleDescription(typeof(ReportDesignerFieldListControl), "Nodes")]
		public IEnumerable<FieldListNodeBase> Nodes { 
			get { return this.GetValue<IEnumerable<FieldListNodeBase>>(ReportDesignerFieldListControl.NodesProperty, typeof(ReportDesignerFieldListControl)); }
			set { SetValue(ReportDesignerFieldListControl.NodesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ReportDesignerFieldListControl), "Nodes")]
		public MarkupExtension Nodes_Source { 
			get { return GetSource_(ReportDesignerFieldListControl.NodesProperty); }
			set { SetSource(ReportDesignerFieldListControl.NodesProperty, value); } 
		}
		[DXTypedStyleDescription(typeof(ReportDesignerFieldListControl), "SelectedItem")]
		public FieldListNodeBase SelectedItem { 
			get { return this.GetValue<FieldListNodeBase>(ReportDesignerFieldListControl.SelectedItemProperty, typeof(ReportDesignerFieldListControl)); }
			set { SetValue(ReportDesignerFieldListControl.SelectedItemProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ReportDesignerFieldListControl), "SelectedItem")]
		public MarkupExtension SelectedItem_Source { 
			get { return GetSource_(ReportDesignerFieldListControl.SelectedItemProperty); }
			set { SetSource(ReportDesignerFieldListControl.SelectedItemProperty, value); } 
		}
		/// <summary>
		/// ShowBorder is a plain bool, so GetValue&lt;bool&gt; gives only true or false.
		/// </summary>
		[DXTypedStyleDescription(typeof(ReportDesignerFieldListControl), "ShowBorder")]
		public bool ShowBorder { 
			get { return this.GetValue<bool>(ReportDesignerFieldListControl.ShowBorderProperty, typeof(ReportDesignerFieldListControl)); }
			set { SetValue(ReportDesignerFieldListControl.ShowBorderProperty, value); }
		}
		/// <summary>
		/// ShowBorder_Source lets the border flag follow a markup extension, such as a binding,
		/// through the same ShowBorderProperty key.
		/// </summary>
		[DXTypedStyleDescription(typeof(ReportDesignerFieldListControl), "ShowBorder")]
		public MarkupExtension ShowBorder_Source { 
			get { return GetSource_(ReportDesignerFieldListControl.ShowBorderProperty); }
			set { SetSource(ReportDesignerFieldListControl.ShowBorderProperty, value); } 
		}
	}
}
