// Stand-in for the outside WPF controls library (DataAccess): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.DataAccess.DataSourceWizard {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.DataAccess.DataSourceWizard.Native {
	public partial class PasswordRequestDialog : global::System.Windows.Controls.Control {
		/// <summary>
		/// These stub controls are plain WPF Control subclasses that set no default style or
		/// template of their own, so they draw nothing unless a style supplies a template, whereas
		/// the library's controls come with their own templates and render their UI.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty EditValueProperty = global::System.Windows.DependencyProperty.Register("EditValue", typeof(global::DevExpress.Xpf.DataAccess.DataSourceWizard.Native.PasswordRequestViewModel), typeof(PasswordRequestDialog));
		public static readonly global::System.Windows.DependencyProperty OpenFileDialogServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("OpenFileDialogServiceTemplate", typeof(object), typeof(PasswordRequestDialog));
	}
	public partial class PasswordRequestViewModel {
	}
	public partial class WizardTitle : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty TitleProperty = global::System.Windows.DependencyProperty.Register("Title", typeof(string), typeof(WizardTitle));
	}
}
namespace DevExpress.Xpf.DataAccess.DataSourceWizard.Native.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.DataAccess.DataSourceWizard.Services {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.DataAccess.DataSourceWizard.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.DataAccess.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.DataAccess.Native.DataSourceWizard {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.DataAccess.Native.DataSourceWizard.Services {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.DataAccess.Native.Editors {
	public partial class ChooseEFStoredProceduresEditor : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty EditValueProperty = global::System.Windows.DependencyProperty.Register("EditValue", typeof(object), typeof(ChooseEFStoredProceduresEditor));
		public static readonly global::System.Windows.DependencyProperty ItemsSourceProperty = global::System.Windows.DependencyProperty.Register("ItemsSource", typeof(object), typeof(ChooseEFStoredProceduresEditor));
	}
	public partial class ConditionControl : global::System.Windows.Controls.Control {
		/// <summary>
		/// Each property in these stubs is registered with no metadata, so it only stores a value:
		/// its default is the type's default (null, or false for the bool one), and there is no
		/// change callback. Setting one here makes the control do nothing, while in the library
		/// these properties drive the control.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AllowChangeMasterTableProperty = global::System.Windows.DependencyProperty.Register("AllowChangeMasterTable", typeof(object), typeof(ConditionControl));
		public static readonly global::System.Windows.DependencyProperty AllowChangeOperatorTypeProperty = global::System.Windows.DependencyProperty.Register("AllowChangeOperatorType", typeof(object), typeof(ConditionControl));
		public static readonly global::System.Windows.DependencyProperty LeftColumnProperty = global::System.Windows.DependencyProperty.Register("LeftColumn", typeof(object), typeof(ConditionControl));
		public static readonly global::System.Windows.DependencyProperty LeftColumnMenuItemsProperty = global::System.Windows.DependencyProperty.Register("LeftColumnMenuItems", typeof(object), typeof(ConditionControl));
		public static readonly global::System.Windows.DependencyProperty LeftTableProperty = global::System.Windows.DependencyProperty.Register("LeftTable", typeof(object), typeof(ConditionControl));
		public static readonly global::System.Windows.DependencyProperty LeftTableMenuItemsProperty = global::System.Windows.DependencyProperty.Register("LeftTableMenuItems", typeof(object), typeof(ConditionControl));
		public static readonly global::System.Windows.DependencyProperty OperatorTypeProperty = global::System.Windows.DependencyProperty.Register("OperatorType", typeof(object), typeof(ConditionControl));
		public static readonly global::System.Windows.DependencyProperty OperatorTypeMenuItemsProperty = global::System.Windows.DependencyProperty.Register("OperatorTypeMenuItems", typeof(object), typeof(ConditionControl));
		public static readonly global::System.Windows.DependencyProperty RightColumnProperty = global::System.Windows.DependencyProperty.Register("RightColumn", typeof(object), typeof(ConditionControl));
		public static readonly global::System.Windows.DependencyProperty RightColumnMenuItemsProperty = global::System.Windows.DependencyProperty.Register("RightColumnMenuItems", typeof(object), typeof(ConditionControl));
		public static readonly global::System.Windows.DependencyProperty RightTableProperty = global::System.Windows.DependencyProperty.Register("RightTable", typeof(object), typeof(ConditionControl));
		public static readonly global::System.Windows.DependencyProperty RightTableMenuItemsProperty = global::System.Windows.DependencyProperty.Register("RightTableMenuItems", typeof(object), typeof(ConditionControl));
		public static readonly global::System.Windows.DependencyProperty TablesProperty = global::System.Windows.DependencyProperty.Register("Tables", typeof(object), typeof(ConditionControl));
	}
	public partial class ConditionMenuItem<T> {
	}
	public partial class DiagramQueryBuilderView {
	}
	public partial class FiltersView {
	}
	public partial class IParameterService {
	}
	public partial class MasterDetailColumnDiagramItem : global::System.Windows.Controls.Control {
	}
	public partial class MasterDetailDiagramConnector : global::System.Windows.Controls.Control {
	}
	public partial class MasterDetailEditorDiagramControl : global::System.Windows.Controls.Control {
	}
	public partial class MasterDetailQueryDiagramContainer : global::System.Windows.Controls.Control {
	}
	public partial class ParameterViewModel {
	}
	public partial class PreviewData {
	}
	public partial class QueryBuilderColumnDiagramItem : global::System.Windows.Controls.Control {
	}
	public partial class QueryBuilderDiagramConnector : global::System.Windows.Controls.Control {
	}
	public partial class QueryBuilderDiagramControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty ViewProperty = global::System.Windows.DependencyProperty.Register("View", typeof(object), typeof(QueryBuilderDiagramControl));
	}
	public partial class QueryBuilderFilterControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty EditValueProperty = global::System.Windows.DependencyProperty.Register("EditValue", typeof(global::DevExpress.Xpf.DataAccess.Native.Editors.FiltersView), typeof(QueryBuilderFilterControl));
	}
	public partial class QueryBuilderParametersEditor : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty GetPreviewDataProperty = global::System.Windows.DependencyProperty.Register("GetPreviewData", typeof(object), typeof(QueryBuilderParametersEditor));
		public static readonly global::System.Windows.DependencyProperty MessageBoxServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("MessageBoxServiceTemplate", typeof(object), typeof(QueryBuilderParametersEditor));
		public static readonly global::System.Windows.DependencyProperty ParameterServiceProperty = global::System.Windows.DependencyProperty.Register("ParameterService", typeof(global::DevExpress.Xpf.DataAccess.Native.Editors.IParameterService), typeof(QueryBuilderParametersEditor));
		public static readonly global::System.Windows.DependencyProperty ParametersProperty = global::System.Windows.DependencyProperty.Register("Parameters", typeof(object), typeof(QueryBuilderParametersEditor));
		public static readonly global::System.Windows.DependencyProperty PreviewTemplateProperty = global::System.Windows.DependencyProperty.Register("PreviewTemplate", typeof(object), typeof(QueryBuilderParametersEditor));
		public static readonly global::System.Windows.DependencyProperty SelectedParameterProperty = global::System.Windows.DependencyProperty.Register("SelectedParameter", typeof(global::DevExpress.Xpf.DataAccess.Native.Editors.ParameterViewModel), typeof(QueryBuilderParametersEditor));
		public static readonly global::System.Windows.DependencyProperty UseLegacyExpressionEditorProperty = global::System.Windows.DependencyProperty.Register("UseLegacyExpressionEditor", typeof(bool), typeof(QueryBuilderParametersEditor));
	}
	public partial class QueryBuilderTableDiagramContainer : global::System.Windows.Controls.Control {
	}
	public partial class QueryParameter {
	}
	public partial class QueryParameterEditor : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty EditValueProperty = global::System.Windows.DependencyProperty.Register("EditValue", typeof(global::DevExpress.Xpf.DataAccess.Native.Editors.QueryParameter), typeof(QueryParameterEditor));
	}
	public partial class ReportParameterEditor : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty EditValueProperty = global::System.Windows.DependencyProperty.Register("EditValue", typeof(object), typeof(ReportParameterEditor));
	}
	public partial class ReportParameterEditor2 : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty ParameterProperty = global::System.Windows.DependencyProperty.Register("Parameter", typeof(object), typeof(ReportParameterEditor2));
	}
	public partial class ReportParameterPropertyGridControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty ReportParameterProperty = global::System.Windows.DependencyProperty.Register("ReportParameter", typeof(object), typeof(ReportParameterPropertyGridControl));
	}
	public partial class StoredProcedureViewInfo {
	}
}
namespace DevExpress.Xpf.DataAccess.Native.Localization {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.DataAccess.Native.QueryBuilder {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.DataAccess.Native.Sql.QueryBuilder {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.DataAccess.Native.SqlQueryDesigner.Builder {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.DataAccess.QueryBuilder {
	public partial class DiagramQueryBuilderView : global::DevExpress.Xpf.DataAccess.QueryBuilder.QueryBuilderViewBase {
		public static readonly global::System.Windows.DependencyProperty ConnectorsProperty = global::System.Windows.DependencyProperty.Register("Connectors", typeof(object), typeof(DiagramQueryBuilderView));
		public static readonly global::System.Windows.DependencyProperty ItemsProperty = global::System.Windows.DependencyProperty.Register("Items", typeof(object), typeof(DiagramQueryBuilderView));
	}
	public partial class LegacyQueryBuilderView : global::DevExpress.Xpf.DataAccess.QueryBuilder.QueryBuilderViewBase {
	}
	public partial class QueryBuilderColumnsConnector {
	}
	public partial class QueryBuilderTable {
	}
	public partial class QueryBuilderViewBase : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty QueryBuilderViewModelProperty = global::System.Windows.DependencyProperty.Register("QueryBuilderViewModel", typeof(global::DevExpress.Xpf.DataAccess.QueryBuilder.QueryBuilderViewModel), typeof(QueryBuilderViewBase));
	}
	public partial class QueryBuilderViewModel {
	}
}
namespace DevExpress.Xpf.DataAccess.QueryBuilder.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.DataAccess.Sql {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
