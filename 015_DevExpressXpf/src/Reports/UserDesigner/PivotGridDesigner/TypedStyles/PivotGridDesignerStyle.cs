/*
 * Typed style for PivotGridDesigner that adds five of the designer's dependency properties to
 * ControlStyle. Three are DataTemplate properties, for the message box, open file dialog and save
 * file dialog services. The other two are the report model and the selected group. Each value
 * property reads and writes through GetValue and SetValue with PivotGridDesigner as the owner
 * type. Each *_Source twin stores a MarkupExtension for the same dependency property through
 * GetSource_ and SetSource, so a setter can take either a fixed object or a binding.
 */
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.Reports.UserDesigner.XRDiagram;
using DevExpress.XtraPivotGrid.Data;
using DevExpress.Mvvm;
using DevExpress.Xpf.Reports.UserDesigner.PivotGridDesigner.ViewModels;
using System;
using DevExpress.Xpf.PivotGrid.Internal;
using System.Windows.Threading;
using DevExpress.Xpf.Utils.Internal;
using DevExpress.Xpf.Core.Localization;
using DevExpress.Xpf.PivotGrid;
using DevExpress.Entity.Model.Metadata;
using DevExpress.XtraEditors;
using DevExpress.Xpf.Reports.UserDesigner.Editors.Native;
using DevExpress.Xpf.Reports.Native;
using DevExpress.Xpf.Editors;
using DevExpress.Utils;
using DevExpress.Xpf.Reports.UserDesigner.PivotGridDesigner.Helpers;
using DevExpress.Xpf.Reports.UserDesigner.PivotGridDesigner.ViewModels.Fields;

namespace DevExpress.Xpf.Reports.UserDesigner.PivotGridDesigner.TypedStyles {
	using System;
	using System.ComponentModel.Design.Serialization;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.Controls;
	using System.Windows.Media.Animation;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Properties appear in alphabetical order, and each value member is followed by its _Source
	/// member.
	/// </summary>
	public class PivotGridDesignerStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Reports PivotGridDesigner as the styled type, so the setters below apply to that
		/// control.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(PivotGridDesigner);
		}
		/// <summary>
		/// The DataTemplate given here is stored on
		/// PivotGridDesigner.MessageBoxServiceTemplateProperty. How it is used is decided by the
		/// designer, not by the style.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridDesigner),"MessageBoxServiceTemplate")]
		public System.Windows.DataTemplate MessageBoxServiceTemplate {
			get { return GetValue<System.Windows.DataTemplate>(PivotGridDesigner.MessageBoxServiceTemplateProperty, typeof(PivotGridDesigner)); }
			set { SetValue(PivotGridDesigner.MessageBoxServiceTemplateProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridDesigner),"MessageBoxServiceTemplate")]
		public MarkupExtension MessageBoxServiceTemplate_Source {
			get { return GetSource_(PivotGridDesigner.MessageBoxServiceTemplateProperty); }
			set { SetSource(PivotGridDesigner.MessageBoxServiceTemplateProperty,value); }
		}
		/// <summary>
		/// The open and save dialog templates are separate dependency properties, so setting one in
		/// a style leaves the other untouched.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridDesigner),"OpenFileDialogServiceTemplate")]
		public System.Windows.DataTemplate OpenFileDialogServiceTemplate {
			get { return GetValue<System.Windows.DataTemplate>(PivotGridDesigner.OpenFileDialogServiceTemplateProperty, typeof(PivotGridDesigner)); }
			set { SetValue(PivotGridDesigner.OpenFileDialogServiceTemplateProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridDesigner),"OpenFileDialogServiceTemplate")]
		public MarkupExtension OpenFileDialogServiceTemplate_Source {
			get { return GetSource_(PivotGridDesigner.OpenFileDialogServiceTemplateProperty); }
			set { SetSource(PivotGridDesigner.OpenFileDialogServiceTemplateProperty,value); }
		}
		/// <summary>
		/// ReportModel is an XtraReportDiagramItem, the same type the report designer's editor
		/// styles use for their ReportModel members.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridDesigner),"ReportModel")]
		public DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem ReportModel {
			get { return GetValue<DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem>(PivotGridDesigner.ReportModelProperty, typeof(PivotGridDesigner)); }
			set { SetValue(PivotGridDesigner.ReportModelProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridDesigner),"ReportModel")]
		public MarkupExtension ReportModel_Source {
			get { return GetSource_(PivotGridDesigner.ReportModelProperty); }
			set { SetSource(PivotGridDesigner.ReportModelProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridDesigner),"SaveFileDialogServiceTemplate")]
		public System.Windows.DataTemplate SaveFileDialogServiceTemplate {
			get { return GetValue<System.Windows.DataTemplate>(PivotGridDesigner.SaveFileDialogServiceTemplateProperty, typeof(PivotGridDesigner)); }
			set { SetValue(PivotGridDesigner.SaveFileDialogServiceTemplateProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridDesigner),"SaveFileDialogServiceTemplate")]
		public MarkupExtension SaveFileDialogServiceTemplate_Source {
			get { return GetSource_(PivotGridDesigner.SaveFileDialogServiceTemplateProperty); }
			set { SetSource(PivotGridDesigner.SaveFileDialogServiceTemplateProperty,value); }
		}
		/// <summary>
		/// SelectedGroup is a GroupViewModel. Its _Source form lets the selection follow a binding
		/// rather than a fixed view model instance.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridDesigner),"SelectedGroup")]
		public GroupViewModel SelectedGroup {
			get { return GetValue<GroupViewModel>(PivotGridDesigner.SelectedGroupProperty, typeof(PivotGridDesigner)); }
			set { SetValue(PivotGridDesigner.SelectedGroupProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridDesigner),"SelectedGroup")]
		public MarkupExtension SelectedGroup_Source {
			get { return GetSource_(PivotGridDesigner.SelectedGroupProperty); }
			set { SetSource(PivotGridDesigner.SelectedGroupProperty,value); }
		}
	}

}
