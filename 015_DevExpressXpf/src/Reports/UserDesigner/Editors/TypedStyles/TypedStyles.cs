/*
 * Typed style and trigger classes for the report designer's single-selection collection editors
 * and expression editor controls. Each Style class names its control through GetTargetType and
 * exposes one CLR property per dependency property. The getter and setter of that property go
 * through the base GetValue and SetValue, passing the control's static DependencyProperty field
 * and owner type. A paired *_Source property stores a MarkupExtension for the same dependency
 * property through GetSource_ and SetSource. Each TriggerExtension mirrors the value properties of
 * its Style but has no _Source members. Derived classes inherit their parents' properties and add
 * only the members registered on the derived control.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.Editors.TypedStyles {
	using System;
	using System.ComponentModel.Design.Serialization;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.Controls;
	using System.Windows.Media.Animation;
	using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Reports.UserDesigner.Editors;
using DevExpress.Diagram.Core.Native;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.Diagram.Native.TypedStyles;
using DevExpress.Xpf.Reports.UserDesigner.XRDiagram;

	/// <summary>
	/// Extends CollectionEditorBaseStyle with the SelectedItem dependency property of
	/// SingleSelectionCollectionEditor.
	/// </summary>
	public class SingleSelectionCollectionEditorStyle : DevExpress.Xpf.Diagram.Native.TypedStyles.CollectionEditorBaseStyle {
		/// <summary>
		/// Derived styles inherit this target unless they override it.
		/// ReportDesignerSingleSelectionCollectionEditorStyle does override it, so that it targets
		/// its own editor type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(SingleSelectionCollectionEditor);
		}
		/// <summary>
		/// The value is read as IMultiModel through the generic GetValue, with
		/// SingleSelectionCollectionEditor passed as the owner type next to the dependency
		/// property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SingleSelectionCollectionEditor),"SelectedItem")]
		public DevExpress.Diagram.Core.Native.IMultiModel SelectedItem {
			get { return GetValue<DevExpress.Diagram.Core.Native.IMultiModel>(SingleSelectionCollectionEditor.SelectedItemProperty, typeof(SingleSelectionCollectionEditor)); }
			set { SetValue(SingleSelectionCollectionEditor.SelectedItemProperty,value); }
		}
		/// <summary>
		/// Addresses the same SelectedItemProperty as SelectedItem above. The getter returns the
		/// stored MarkupExtension, such as a binding, through GetSource_, not the value it resolves
		/// to.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SingleSelectionCollectionEditor),"SelectedItem")]
		public MarkupExtension SelectedItem_Source {
			get { return GetSource_(SingleSelectionCollectionEditor.SelectedItemProperty); }
			set { SetSource(SingleSelectionCollectionEditor.SelectedItemProperty,value); }
		}
	}
	/// <summary>
	/// Trigger counterpart of SingleSelectionCollectionEditorStyle. It exposes SelectedItem only as
	/// a plain IMultiModel value, with no MarkupExtension form.
	/// </summary>
	public class SingleSelectionCollectionEditorTriggerExtension : DevExpress.Xpf.Diagram.Native.TypedStyles.CollectionEditorBaseTriggerExtension {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SingleSelectionCollectionEditor),"SelectedItem")]
		public DevExpress.Diagram.Core.Native.IMultiModel SelectedItem {
			get { return GetValue<DevExpress.Diagram.Core.Native.IMultiModel>(SingleSelectionCollectionEditor.SelectedItemProperty, typeof(SingleSelectionCollectionEditor)); }
			set { SetValue(SingleSelectionCollectionEditor.SelectedItemProperty,value); }
		}
	}
	/// <summary>
	/// Keeps SelectedItem and SelectedItem_Source from SingleSelectionCollectionEditorStyle and
	/// adds ReportModel for ReportDesignerSingleSelectionCollectionEditor.
	/// </summary>
	public class ReportDesignerSingleSelectionCollectionEditorStyle : SingleSelectionCollectionEditorStyle {
		/// <summary>
		/// Replaces the inherited target, so this style applies to
		/// ReportDesignerSingleSelectionCollectionEditor instead of
		/// SingleSelectionCollectionEditor.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(ReportDesignerSingleSelectionCollectionEditor);
		}
		/// <summary>
		/// ReportModel is typed XtraReportDiagramItem and is registered on
		/// ReportDesignerSingleSelectionCollectionEditor, not on the base editor. Only this style
		/// and its trigger expose it.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerSingleSelectionCollectionEditor),"ReportModel")]
		public DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem ReportModel {
			get { return GetValue<DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem>(ReportDesignerSingleSelectionCollectionEditor.ReportModelProperty, typeof(ReportDesignerSingleSelectionCollectionEditor)); }
			set { SetValue(ReportDesignerSingleSelectionCollectionEditor.ReportModelProperty,value); }
		}
		/// <summary>
		/// Binding form of ReportModel. It uses the same dependency property as the value form and
		/// stores the MarkupExtension through SetSource.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerSingleSelectionCollectionEditor),"ReportModel")]
		public MarkupExtension ReportModel_Source {
			get { return GetSource_(ReportDesignerSingleSelectionCollectionEditor.ReportModelProperty); }
			set { SetSource(ReportDesignerSingleSelectionCollectionEditor.ReportModelProperty,value); }
		}
	}
	/// <summary>
	/// Inherits SelectedItem from SingleSelectionCollectionEditorTriggerExtension and adds
	/// ReportModel, matching the value properties of
	/// ReportDesignerSingleSelectionCollectionEditorStyle.
	/// </summary>
	public class ReportDesignerSingleSelectionCollectionEditorTriggerExtension : SingleSelectionCollectionEditorTriggerExtension {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerSingleSelectionCollectionEditor),"ReportModel")]
		public DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem ReportModel {
			get { return GetValue<DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem>(ReportDesignerSingleSelectionCollectionEditor.ReportModelProperty, typeof(ReportDesignerSingleSelectionCollectionEditor)); }
			set { SetValue(ReportDesignerSingleSelectionCollectionEditor.ReportModelProperty,value); }
		}
	}

}
namespace DevExpress.Xpf.Reports.UserDesigner.Editors.Native.TypedStyles {
	using System;
	using System.ComponentModel.Design.Serialization;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.Controls;
	using System.Windows.Media.Animation;
	using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Reports.UserDesigner.Editors.Native;
using DevExpress.Data.Filtering;
using DevExpress.Xpf.Reports.UserDesigner.FieldList;
using DevExpress.Xpf.Reports.UserDesigner.XRDiagram;
using DevExpress.Xpf.Reports.UserDesigner.Expressions;
using DevExpress.Xpf.Reports.UserDesigner.Extensions;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Reports.UserDesigner.Native;
using DevExpress.Xpf.ExpressionEditor;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraReports.UI;
using DevExpress.XtraReports.Design;
using System.ComponentModel.Design;
using DevExpress.Entity.Model.Metadata;
using DevExpress.XtraPivotGrid;
using DevExpress.Entity.Model;
using DevExpress.XtraReports.Designer.Native;
using DevExpress.XtraPivotGrid.Data;
using DevExpress.XtraReports.ExpressionEditor;

	/// <summary>
	/// Base style for report designer expression editors. It adds ContextInstance, ReportModel and
	/// SelectedItem to ExpressionEditorControlStyle, each in a value form and a MarkupExtension
	/// form.
	/// </summary>
	public class ReportDesignerExpressionEditorControlBaseStyle : DevExpress.Xpf.ExpressionEditor.TypedStyles.ExpressionEditorControlStyle {
		/// <summary>
		/// ReportExpressionEditorControlStyle overrides this again. Its setters are the three
		/// properties declared here, but they are retargeted at that control.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(ReportDesignerExpressionEditorControlBase);
		}
		/// <summary>
		/// ContextInstance is typed IDataContainerBase2. Reads pass
		/// ReportDesignerExpressionEditorControlBase as the owner type together with
		/// ContextInstanceProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerExpressionEditorControlBase),"ContextInstance")]
		public DevExpress.Data.IDataContainerBase2 ContextInstance {
			get { return GetValue<DevExpress.Data.IDataContainerBase2>(ReportDesignerExpressionEditorControlBase.ContextInstanceProperty, typeof(ReportDesignerExpressionEditorControlBase)); }
			set { SetValue(ReportDesignerExpressionEditorControlBase.ContextInstanceProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerExpressionEditorControlBase),"ContextInstance")]
		public MarkupExtension ContextInstance_Source {
			get { return GetSource_(ReportDesignerExpressionEditorControlBase.ContextInstanceProperty); }
			set { SetSource(ReportDesignerExpressionEditorControlBase.ContextInstanceProperty,value); }
		}
		/// <summary>
		/// Same XtraReportDiagramItem type as the ReportModel on the collection editor style, but
		/// it addresses ReportDesignerExpressionEditorControlBase.ReportModelProperty, a different
		/// dependency property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerExpressionEditorControlBase),"ReportModel")]
		public DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem ReportModel {
			get { return GetValue<DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem>(ReportDesignerExpressionEditorControlBase.ReportModelProperty, typeof(ReportDesignerExpressionEditorControlBase)); }
			set { SetValue(ReportDesignerExpressionEditorControlBase.ReportModelProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerExpressionEditorControlBase),"ReportModel")]
		public MarkupExtension ReportModel_Source {
			get { return GetSource_(ReportDesignerExpressionEditorControlBase.ReportModelProperty); }
			set { SetSource(ReportDesignerExpressionEditorControlBase.ReportModelProperty,value); }
		}
		/// <summary>
		/// SelectedItem here is a FieldListNodeBase, unlike the IMultiModel SelectedItem of the
		/// collection editor styles. The two share a name but read and write different dependency
		/// properties.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerExpressionEditorControlBase),"SelectedItem")]
		public DevExpress.Xpf.Reports.UserDesigner.FieldList.FieldListNodeBase SelectedItem {
			get { return GetValue<DevExpress.Xpf.Reports.UserDesigner.FieldList.FieldListNodeBase>(ReportDesignerExpressionEditorControlBase.SelectedItemProperty, typeof(ReportDesignerExpressionEditorControlBase)); }
			set { SetValue(ReportDesignerExpressionEditorControlBase.SelectedItemProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerExpressionEditorControlBase),"SelectedItem")]
		public MarkupExtension SelectedItem_Source {
			get { return GetSource_(ReportDesignerExpressionEditorControlBase.SelectedItemProperty); }
			set { SetSource(ReportDesignerExpressionEditorControlBase.SelectedItemProperty,value); }
		}
	}
	/// <summary>
	/// Mirrors the three value properties of ReportDesignerExpressionEditorControlBaseStyle for use
	/// in triggers, without the _Source members.
	/// </summary>
	public class ReportDesignerExpressionEditorControlBaseTriggerExtension : DevExpress.Xpf.ExpressionEditor.TypedStyles.ExpressionEditorControlTriggerExtension {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerExpressionEditorControlBase),"ContextInstance")]
		public DevExpress.Data.IDataContainerBase2 ContextInstance {
			get { return GetValue<DevExpress.Data.IDataContainerBase2>(ReportDesignerExpressionEditorControlBase.ContextInstanceProperty, typeof(ReportDesignerExpressionEditorControlBase)); }
			set { SetValue(ReportDesignerExpressionEditorControlBase.ContextInstanceProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerExpressionEditorControlBase),"ReportModel")]
		public DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem ReportModel {
			get { return GetValue<DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem>(ReportDesignerExpressionEditorControlBase.ReportModelProperty, typeof(ReportDesignerExpressionEditorControlBase)); }
			set { SetValue(ReportDesignerExpressionEditorControlBase.ReportModelProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerExpressionEditorControlBase),"SelectedItem")]
		public DevExpress.Xpf.Reports.UserDesigner.FieldList.FieldListNodeBase SelectedItem {
			get { return GetValue<DevExpress.Xpf.Reports.UserDesigner.FieldList.FieldListNodeBase>(ReportDesignerExpressionEditorControlBase.SelectedItemProperty, typeof(ReportDesignerExpressionEditorControlBase)); }
			set { SetValue(ReportDesignerExpressionEditorControlBase.SelectedItemProperty,value); }
		}
	}
	/// <summary>
	/// Declares no properties. It only retargets the inherited ContextInstance, ReportModel and
	/// SelectedItem members at ReportExpressionEditorControl.
	/// </summary>
	public class ReportExpressionEditorControlStyle : ReportDesignerExpressionEditorControlBaseStyle {
		protected override Type GetTargetType() {
			return typeof(ReportExpressionEditorControl);
		}
	}
	/// <summary>
	/// Empty, so triggers for ReportExpressionEditorControl use the three value properties
	/// inherited from the base trigger extension.
	/// </summary>
	public class ReportExpressionEditorControlTriggerExtension : ReportDesignerExpressionEditorControlBaseTriggerExtension {
	}

}
