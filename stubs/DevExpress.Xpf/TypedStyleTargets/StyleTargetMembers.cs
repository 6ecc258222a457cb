// Stand-in for the outside WPF controls library: the dependency-property and routed-event fields (with their property wrappers) that 015's typed styles name on controls declared in the other stand-in files (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Diagram {
	public partial class DiagramContainer {
		public bool CanAddItems { get { return (bool)GetValue(CanAddItemsProperty); } set { SetValue(CanAddItemsProperty, value); } }
		public bool ClipItemsToBounds { get { return (bool)GetValue(ClipItemsToBoundsProperty); } set { SetValue(ClipItemsToBoundsProperty, value); } }
		public global::System.Windows.Media.Brush ContentBackground { get { return (global::System.Windows.Media.Brush)GetValue(ContentBackgroundProperty); } set { SetValue(ContentBackgroundProperty, value); } }
		public object DragMode { get { return GetValue(DragModeProperty); } set { SetValue(DragModeProperty, value); } }
		public string Header { get { return (string)GetValue(HeaderProperty); } set { SetValue(HeaderProperty, value); } }
		public global::System.Windows.Thickness HeaderPadding { get { return (global::System.Windows.Thickness)GetValue(HeaderPaddingProperty); } set { SetValue(HeaderPaddingProperty, value); } }
		public bool ItemsCanAttachConnectorBeginPoint { get { return (bool)GetValue(ItemsCanAttachConnectorBeginPointProperty); } set { SetValue(ItemsCanAttachConnectorBeginPointProperty, value); } }
		public bool ItemsCanAttachConnectorEndPoint { get { return (bool)GetValue(ItemsCanAttachConnectorEndPointProperty); } set { SetValue(ItemsCanAttachConnectorEndPointProperty, value); } }
		public bool ItemsCanChangeParent { get { return (bool)GetValue(ItemsCanChangeParentProperty); } set { SetValue(ItemsCanChangeParentProperty, value); } }
		public bool ItemsCanCopyWithoutParent { get { return (bool)GetValue(ItemsCanCopyWithoutParentProperty); } set { SetValue(ItemsCanCopyWithoutParentProperty, value); } }
		public bool ItemsCanDeleteWithoutParent { get { return (bool)GetValue(ItemsCanDeleteWithoutParentProperty); } set { SetValue(ItemsCanDeleteWithoutParentProperty, value); } }
		public bool ItemsCanEdit { get { return (bool)GetValue(ItemsCanEditProperty); } set { SetValue(ItemsCanEditProperty, value); } }
		public bool ItemsCanMove { get { return (bool)GetValue(ItemsCanMoveProperty); } set { SetValue(ItemsCanMoveProperty, value); } }
		public bool ItemsCanResize { get { return (bool)GetValue(ItemsCanResizeProperty); } set { SetValue(ItemsCanResizeProperty, value); } }
		public bool ItemsCanRotate { get { return (bool)GetValue(ItemsCanRotateProperty); } set { SetValue(ItemsCanRotateProperty, value); } }
		public bool ItemsCanSelect { get { return (bool)GetValue(ItemsCanSelectProperty); } set { SetValue(ItemsCanSelectProperty, value); } }
		public bool ItemsCanSnapToOtherItems { get { return (bool)GetValue(ItemsCanSnapToOtherItemsProperty); } set { SetValue(ItemsCanSnapToOtherItemsProperty, value); } }
		public bool ItemsCanSnapToThisItem { get { return (bool)GetValue(ItemsCanSnapToThisItemProperty); } set { SetValue(ItemsCanSnapToThisItemProperty, value); } }
		public object Shape { get { return GetValue(ShapeProperty); } set { SetValue(ShapeProperty, value); } }
		public bool ShowHeader { get { return (bool)GetValue(ShowHeaderProperty); } set { SetValue(ShowHeaderProperty, value); } }
	}
	public partial class DiagramContainerBase {
		public object AdjustBoundsBehavior { get { return GetValue(AdjustBoundsBehaviorProperty); } set { SetValue(AdjustBoundsBehaviorProperty, value); } }
		public bool IsSnapScope { get { return (bool)GetValue(IsSnapScopeProperty); } set { SetValue(IsSnapScopeProperty, value); } }
	}
}
namespace DevExpress.Xpf.Docking {
	public partial class TabbedGroup {
		public static readonly global::System.Windows.DependencyProperty FloatStateProperty = global::System.Windows.DependencyProperty.Register("FloatState", typeof(object), typeof(TabbedGroup));
		public static readonly global::System.Windows.DependencyProperty IsMaximizedProperty = global::System.Windows.DependencyProperty.Register("IsMaximized", typeof(object), typeof(TabbedGroup));
		public static readonly global::System.Windows.DependencyProperty ShowTabForSinglePageProperty = global::System.Windows.DependencyProperty.Register("ShowTabForSinglePage", typeof(object), typeof(TabbedGroup));
	}
}
namespace DevExpress.Xpf.Editors {
	public partial class CheckEdit {
		public static readonly global::System.Windows.DependencyProperty ClickModeProperty = global::System.Windows.DependencyProperty.Register("ClickMode", typeof(global::System.Windows.Controls.ClickMode), typeof(CheckEdit));
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.Register("Command", typeof(global::System.Windows.Input.ICommand), typeof(CheckEdit));
		public static readonly global::System.Windows.DependencyProperty CommandParameterProperty = global::System.Windows.DependencyProperty.Register("CommandParameter", typeof(object), typeof(CheckEdit));
		public static readonly global::System.Windows.DependencyProperty CommandTargetProperty = global::System.Windows.DependencyProperty.Register("CommandTarget", typeof(global::System.Windows.IInputElement), typeof(CheckEdit));
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(CheckEdit));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(CheckEdit));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ContentTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(CheckEdit));
		public static readonly global::System.Windows.DependencyProperty HasContentProperty = global::System.Windows.DependencyProperty.Register("HasContent", typeof(bool), typeof(CheckEdit));
		/// <summary>
		/// IsChecked is registered as object here, so any value is accepted. In DevExpress's
		/// CheckEdit it is a bool?, and WPF rejects values of other types on SetValue.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty IsCheckedProperty = global::System.Windows.DependencyProperty.Register("IsChecked", typeof(object), typeof(CheckEdit));
		public static readonly global::System.Windows.DependencyProperty IsThreeStateProperty = global::System.Windows.DependencyProperty.Register("IsThreeState", typeof(bool), typeof(CheckEdit));
		public static readonly global::System.Windows.RoutedEvent CheckedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("Checked", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(CheckEdit));
		public static readonly global::System.Windows.RoutedEvent IndeterminateEvent = global::System.Windows.EventManager.RegisterRoutedEvent("Indeterminate", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(CheckEdit));
		public static readonly global::System.Windows.RoutedEvent UncheckedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("Unchecked", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(CheckEdit));
	}
	public partial class MemoEdit {
		public static readonly global::System.Windows.DependencyProperty MemoAcceptsReturnProperty = global::System.Windows.DependencyProperty.Register("MemoAcceptsReturn", typeof(bool), typeof(MemoEdit));
		public static readonly global::System.Windows.DependencyProperty MemoAcceptsTabProperty = global::System.Windows.DependencyProperty.Register("MemoAcceptsTab", typeof(bool), typeof(MemoEdit));
		public static readonly global::System.Windows.DependencyProperty MemoHorizontalScrollBarVisibilityProperty = global::System.Windows.DependencyProperty.Register("MemoHorizontalScrollBarVisibility", typeof(global::System.Windows.Controls.ScrollBarVisibility), typeof(MemoEdit));
		public static readonly global::System.Windows.DependencyProperty MemoTextWrappingProperty = global::System.Windows.DependencyProperty.Register("MemoTextWrapping", typeof(global::System.Windows.TextWrapping), typeof(MemoEdit));
		public static readonly global::System.Windows.DependencyProperty MemoVerticalScrollBarVisibilityProperty = global::System.Windows.DependencyProperty.Register("MemoVerticalScrollBarVisibility", typeof(global::System.Windows.Controls.ScrollBarVisibility), typeof(MemoEdit));
		public static readonly global::System.Windows.DependencyProperty ShowIconProperty = global::System.Windows.DependencyProperty.Register("ShowIcon", typeof(bool), typeof(MemoEdit));
	}
}
namespace DevExpress.Xpf.Printing {
	public partial class DocumentViewer {
		public static readonly global::System.Windows.DependencyProperty ModelProperty = global::System.Windows.DependencyProperty.Register("Model", typeof(object), typeof(DocumentViewer));
	}
}
namespace DevExpress.Xpf.Scheduling {
	public partial class TimeRuler {
		public static readonly global::System.Windows.DependencyProperty AlwaysShowTimeDesignatorProperty = global::System.Windows.DependencyProperty.Register("AlwaysShowTimeDesignator", typeof(bool), typeof(TimeRuler));
		public static readonly global::System.Windows.DependencyProperty CaptionProperty = global::System.Windows.DependencyProperty.Register("Caption", typeof(string), typeof(TimeRuler));
		public static readonly global::System.Windows.DependencyProperty ShowMinutesProperty = global::System.Windows.DependencyProperty.Register("ShowMinutes", typeof(bool), typeof(TimeRuler));
		public static readonly global::System.Windows.DependencyProperty TimeZoneProperty = global::System.Windows.DependencyProperty.Register("TimeZone", typeof(object), typeof(TimeRuler));
	}
}
namespace DevExpress.Xpf.Scheduling.Visual {
	public partial class AppointmentControl {
		public static readonly global::System.Windows.DependencyProperty ActualBackgroundProperty = global::System.Windows.DependencyProperty.Register("ActualBackground", typeof(object), typeof(AppointmentControl));
		public static readonly global::System.Windows.DependencyProperty DragDropEffectsProperty = global::System.Windows.DependencyProperty.Register("DragDropEffects", typeof(object), typeof(AppointmentControl));
		public static readonly global::System.Windows.DependencyProperty EditTemplateProperty = global::System.Windows.DependencyProperty.Register("EditTemplate", typeof(object), typeof(AppointmentControl));
		public static readonly global::System.Windows.DependencyProperty ImageBoxTemplateProperty = global::System.Windows.DependencyProperty.Register("ImageBoxTemplate", typeof(object), typeof(AppointmentControl));
		public static readonly global::System.Windows.DependencyProperty IntervalStringFormatProperty = global::System.Windows.DependencyProperty.Register("IntervalStringFormat", typeof(string), typeof(AppointmentControl));
		public static readonly global::System.Windows.DependencyProperty IsSelectedProperty = global::System.Windows.DependencyProperty.Register("IsSelected", typeof(bool), typeof(AppointmentControl));
		public static readonly global::System.Windows.DependencyProperty SelectionBorderBrushProperty = global::System.Windows.DependencyProperty.Register("SelectionBorderBrush", typeof(object), typeof(AppointmentControl));
		public static readonly global::System.Windows.DependencyProperty SelectionBorderThicknessProperty = global::System.Windows.DependencyProperty.Register("SelectionBorderThickness", typeof(object), typeof(AppointmentControl));
		public static readonly global::System.Windows.DependencyProperty ShowDescriptionProperty = global::System.Windows.DependencyProperty.Register("ShowDescription", typeof(bool), typeof(AppointmentControl));
		public static readonly global::System.Windows.DependencyProperty ShowIntervalProperty = global::System.Windows.DependencyProperty.Register("ShowInterval", typeof(bool), typeof(AppointmentControl));
		public static readonly global::System.Windows.DependencyProperty ShowLocationProperty = global::System.Windows.DependencyProperty.Register("ShowLocation", typeof(bool), typeof(AppointmentControl));
		public static readonly global::System.Windows.DependencyProperty ShowRecurrenceImageProperty = global::System.Windows.DependencyProperty.Register("ShowRecurrenceImage", typeof(bool), typeof(AppointmentControl));
		public static readonly global::System.Windows.DependencyProperty ShowReminderImageProperty = global::System.Windows.DependencyProperty.Register("ShowReminderImage", typeof(bool), typeof(AppointmentControl));
		public static readonly global::System.Windows.DependencyProperty ShowStatusProperty = global::System.Windows.DependencyProperty.Register("ShowStatus", typeof(bool), typeof(AppointmentControl));
		public static readonly global::System.Windows.DependencyProperty StaticRenderTemplateProperty = global::System.Windows.DependencyProperty.Register("StaticRenderTemplate", typeof(object), typeof(AppointmentControl));
	}
}
namespace DevExpress.Xpf.WindowsUI.Navigation {
	public partial class Navigation {
		public static readonly global::System.Windows.DependencyProperty NavigateToProperty = global::System.Windows.DependencyProperty.Register("NavigateTo", typeof(object), typeof(Navigation));
		public static readonly global::System.Windows.DependencyProperty NavigationHandlerProperty = global::System.Windows.DependencyProperty.Register("NavigationHandler", typeof(object), typeof(Navigation));
		public static readonly global::System.Windows.DependencyProperty NavigationParameterProperty = global::System.Windows.DependencyProperty.Register("NavigationParameter", typeof(object), typeof(Navigation));
		public static readonly global::System.Windows.DependencyProperty NavigationTargetProperty = global::System.Windows.DependencyProperty.Register("NavigationTarget", typeof(object), typeof(Navigation));
	}
}
