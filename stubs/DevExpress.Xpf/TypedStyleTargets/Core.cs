// Stand-in for the outside WPF controls library (Core): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed; an assembly of its own that only 015 references, because some of these names, such as the diagram namespaces, would hide or clash with names the other WPF fragments use).
namespace DevExpress.Xpf.Core {
	public partial class Alignment {
	}
	public partial class BestFitMode {
	}
	public partial class DialogButton : global::System.Windows.Controls.ContentControl {
		public static readonly global::System.Windows.DependencyProperty ActualCommandProperty = global::System.Windows.DependencyProperty.Register("ActualCommand", typeof(global::System.Windows.Input.ICommand), typeof(DialogButton));
		public static readonly global::System.Windows.DependencyProperty ActualContentProperty = global::System.Windows.DependencyProperty.Register("ActualContent", typeof(object), typeof(DialogButton));
		public static readonly global::System.Windows.DependencyProperty ActualIsCancelProperty = global::System.Windows.DependencyProperty.Register("ActualIsCancel", typeof(bool), typeof(DialogButton));
		public static readonly global::System.Windows.DependencyProperty ActualIsDefaultProperty = global::System.Windows.DependencyProperty.Register("ActualIsDefault", typeof(bool), typeof(DialogButton));
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.Register("Command", typeof(global::System.Windows.Input.ICommand), typeof(DialogButton));
		public static readonly global::System.Windows.DependencyProperty CommandButtonStyleProperty = global::System.Windows.DependencyProperty.Register("CommandButtonStyle", typeof(global::System.Windows.Style), typeof(DialogButton));
		public static readonly global::System.Windows.DependencyProperty CommandButtonVisibilityProperty = global::System.Windows.DependencyProperty.Register("CommandButtonVisibility", typeof(global::System.Windows.Visibility), typeof(DialogButton));
		public static readonly global::System.Windows.DependencyProperty CommandsSourceProperty = global::System.Windows.DependencyProperty.Register("CommandsSource", typeof(global::System.Collections.IEnumerable), typeof(DialogButton));
		public static readonly global::System.Windows.DependencyProperty DialogResultProperty = global::System.Windows.DependencyProperty.Register("DialogResult", typeof(object), typeof(DialogButton));
		public static readonly global::System.Windows.DependencyProperty DialogUICommandTagProperty = global::System.Windows.DependencyProperty.Register("DialogUICommandTag", typeof(object), typeof(DialogButton));
		public static readonly global::System.Windows.DependencyProperty IsCancelProperty = global::System.Windows.DependencyProperty.Register("IsCancel", typeof(object), typeof(DialogButton));
		public static readonly global::System.Windows.DependencyProperty IsDefaultProperty = global::System.Windows.DependencyProperty.Register("IsDefault", typeof(object), typeof(DialogButton));
		public static readonly global::System.Windows.DependencyProperty UICommandProperty = global::System.Windows.DependencyProperty.Register("UICommand", typeof(object), typeof(DialogButton));
	}
	public partial class EditorShowMode {
	}
}
