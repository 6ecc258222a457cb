// Stand-in for the outside WPF controls library (Editors): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed; an assembly of its own that only 015 references, because some of these names, such as the diagram namespaces, would hide or clash with names the other WPF fragments use).
namespace DevExpress.Xpf.Editors {
	public partial class AutoCompleteType {
	}
	public partial class CheckEdit : global::DevExpress.Xpf.Editors.BaseEdit {
	}
	public partial class DateEdit : global::DevExpress.Xpf.Editors.PopupBaseEdit {
		public static readonly global::System.Windows.DependencyProperty AllowRoundOutOfRangeValueProperty = global::System.Windows.DependencyProperty.Register("AllowRoundOutOfRangeValue", typeof(bool), typeof(DateEdit));
		public static readonly global::System.Windows.DependencyProperty DateEditPopupContentTypeProperty = global::System.Windows.DependencyProperty.Register("DateEditPopupContentType", typeof(object), typeof(DateEdit));
		public static readonly global::System.Windows.DependencyProperty DateTimeProperty = global::System.Windows.DependencyProperty.Register("DateTime", typeof(global::System.DateTime), typeof(DateEdit));
		public static readonly global::System.Windows.DependencyProperty MaxValueProperty = global::System.Windows.DependencyProperty.Register("MaxValue", typeof(object), typeof(DateEdit));
		public static readonly global::System.Windows.DependencyProperty MinValueProperty = global::System.Windows.DependencyProperty.Register("MinValue", typeof(object), typeof(DateEdit));
		public static readonly global::System.Windows.DependencyProperty ShowClearButtonProperty = global::System.Windows.DependencyProperty.Register("ShowClearButton", typeof(bool), typeof(DateEdit));
		public static readonly global::System.Windows.DependencyProperty ShowTodayProperty = global::System.Windows.DependencyProperty.Register("ShowToday", typeof(bool), typeof(DateEdit));
		public static readonly global::System.Windows.DependencyProperty ShowWeekNumbersProperty = global::System.Windows.DependencyProperty.Register("ShowWeekNumbers", typeof(bool), typeof(DateEdit));
	}
	public partial class MaskType {
	}
	public partial class MemoEdit : global::DevExpress.Xpf.Editors.PopupBaseEdit {
	}
	public partial class SpinEdit : global::DevExpress.Xpf.Editors.ButtonEdit {
		public static readonly global::System.Windows.DependencyProperty AllowRoundOutOfRangeValueProperty = global::System.Windows.DependencyProperty.Register("AllowRoundOutOfRangeValue", typeof(bool), typeof(SpinEdit));
		public static readonly global::System.Windows.DependencyProperty IncrementProperty = global::System.Windows.DependencyProperty.Register("Increment", typeof(decimal), typeof(SpinEdit));
		public static readonly global::System.Windows.DependencyProperty IsFloatValueProperty = global::System.Windows.DependencyProperty.Register("IsFloatValue", typeof(bool), typeof(SpinEdit));
		public static readonly global::System.Windows.DependencyProperty MaxValueProperty = global::System.Windows.DependencyProperty.Register("MaxValue", typeof(object), typeof(SpinEdit));
		public static readonly global::System.Windows.DependencyProperty MinValueProperty = global::System.Windows.DependencyProperty.Register("MinValue", typeof(object), typeof(SpinEdit));
		public static readonly global::System.Windows.DependencyProperty ValueProperty = global::System.Windows.DependencyProperty.Register("Value", typeof(decimal), typeof(SpinEdit));
	}
}
namespace DevExpress.Xpf.Editors.Filtering {
	public partial class GroupNode {
	}
}
