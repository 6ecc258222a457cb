/*
 * Declares typed style and trigger extension classes for presenter, panel, separator, decorator,
 * footer and button controls, most of them without members of their own. Each style class
 * overrides GetTargetType to return its control type. Inheritance lets a derived control's style
 * reuse its base style's typed properties: SeparatorStyle leads to WizardSeparatorStyle and then
 * to the footer and header separator styles, and NonVisualDecoratorStyle leads to
 * DialogFooterStyle and then to WizardDialogFooterStyle. The trigger extension classes mirror the
 * same chains but declare no GetTargetType.
 */
namespace DevExpress.Xpf.WindowsUI.Internal.TypedStyles {
	#region ItemsPresenterStyle
	/// <summary>
	/// Inherits ContentPresenterStyle's typed properties but reports ItemsPresenter as its target
	/// type.
	/// </summary>
	public class ItemsPresenterStyle : System.Windows.Controls.TypedStyles.ContentPresenterStyle {
		protected override System.Type GetTargetType() { return typeof(ItemsPresenter); }
	}
	#endregion
	#region ItemsPresenterTriggerExtension
	public class ItemsPresenterTriggerExtension : System.Windows.Controls.TypedStyles.ContentPresenterTriggerExtension {
	}
	#endregion
}
namespace DevExpress.Xpf.Controls.Native.TypedStyles {
	#region WizardControlInvisiblePanelStyle
	/// <summary>
	/// Adds no properties. Only the reported target type differs from PanelStyle.
	/// </summary>
	public class WizardControlInvisiblePanelStyle : System.Windows.Controls.TypedStyles.PanelStyle {
		protected override System.Type GetTargetType() { return typeof(WizardControlInvisiblePanel); }
	}
	#endregion
	#region WizardControlInvisiblePanelTriggerExtension
	public class WizardControlInvisiblePanelTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension {
	}
	#endregion
}
namespace System.Windows.Controls.TypedStyles {
	#region SeparatorStyle
	public class SeparatorStyle : ControlStyle {
		protected override Type GetTargetType() { return typeof(Separator); }
	}
	#endregion
}
namespace DevExpress.Xpf.Controls.Native.TypedStyles {
	#region WizardSeparatorStyle
	/// <summary>
	/// Replaces SeparatorStyle's Separator target with WizardSeparator. The footer and header
	/// separator styles below override it once more, so the most derived override decides the
	/// target.
	/// </summary>
	public class WizardSeparatorStyle : System.Windows.Controls.TypedStyles.SeparatorStyle {
		protected override System.Type GetTargetType() { return typeof(WizardSeparator); }
	}
	#endregion
}
namespace System.Windows.Controls.TypedStyles {
	#region SeparatorTriggerExtension
	public class SeparatorTriggerExtension : ControlTriggerExtension {
	}
	#endregion
}
namespace DevExpress.Xpf.Controls.Native.TypedStyles {
	#region WizardSeparatorTriggerExtension
	public class WizardSeparatorTriggerExtension : System.Windows.Controls.TypedStyles.SeparatorTriggerExtension {
	}
	#endregion
}
namespace DevExpress.Xpf.Controls.TypedStyles {
	#region WizardFooterSeparatorStyle
	public class WizardFooterSeparatorStyle : DevExpress.Xpf.Controls.Native.TypedStyles.WizardSeparatorStyle {
		protected override System.Type GetTargetType() { return typeof(WizardFooterSeparator); }
	}
	#endregion
	#region WizardFooterSeparatorTriggerExtension
	public class WizardFooterSeparatorTriggerExtension : DevExpress.Xpf.Controls.Native.TypedStyles.WizardSeparatorTriggerExtension {
	}
	#endregion
	#region WizardHeaderSeparatorStyle
	public class WizardHeaderSeparatorStyle : DevExpress.Xpf.Controls.Native.TypedStyles.WizardSeparatorStyle {
		protected override System.Type GetTargetType() { return typeof(WizardHeaderSeparator); }
	}
	#endregion
	#region WizardHeaderSeparatorTriggerExtension
	public class WizardHeaderSeparatorTriggerExtension : DevExpress.Xpf.Controls.Native.TypedStyles.WizardSeparatorTriggerExtension {
	}
	#endregion
}
namespace DevExpress.Xpf.Core.TypedStyles {
	#region NonVisualDecoratorStyle
	/// <summary>
	/// Reports NonVisualDecorator as its target and adds nothing else to FrameworkElementStyle.
	/// DialogFooterStyle and WizardDialogFooterStyle narrow the target further in turn.
	/// </summary>
	public class NonVisualDecoratorStyle : System.Windows.TypedStyles.FrameworkElementStyle {
		protected override System.Type GetTargetType() { return typeof(NonVisualDecorator); }
	}
	#endregion
	#region DialogFooterStyle
	public class DialogFooterStyle : NonVisualDecoratorStyle {
		protected override System.Type GetTargetType() { return typeof(DialogFooter); }
	}
	#endregion
}
namespace DevExpress.Xpf.Controls.TypedStyles {
	#region WizardDialogFooterStyle
	public class WizardDialogFooterStyle : DevExpress.Xpf.Core.TypedStyles.DialogFooterStyle {
		protected override System.Type GetTargetType() { return typeof(WizardDialogFooter); }
	}
	#endregion
}
namespace DevExpress.Xpf.Core.TypedStyles {
	#region NonVisualDecoratorTriggerExtension
	/// <summary>
	/// The only class in this file with a property of its own. ActualChild maps to
	/// NonVisualDecorator.ActualChildProperty through GetValue/SetValue. NonVisualDecoratorStyle
	/// above declares no matching ActualChild property or _Source twin of its own.
	/// </summary>
	public class NonVisualDecoratorTriggerExtension : System.Windows.TypedStyles.FrameworkElementTriggerExtension {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NonVisualDecorator), "ActualChild")]
		public System.Windows.UIElement ActualChild { get { return GetValue<System.Windows.UIElement>(NonVisualDecorator.ActualChildProperty, typeof(NonVisualDecorator)); } set { SetValue(NonVisualDecorator.ActualChildProperty, value); } }
	}
	#endregion
	#region DialogFooterTriggerExtension
	/// <summary>
	/// Empty, so DialogFooter triggers get ActualChild by inheritance, along with whatever
	/// FrameworkElementTriggerExtension supplies.
	/// </summary>
	public class DialogFooterTriggerExtension : NonVisualDecoratorTriggerExtension {
	}
	#endregion
}
namespace DevExpress.Xpf.Controls.TypedStyles {
	#region WizardDialogFooterTriggerExtension
	public class WizardDialogFooterTriggerExtension : DevExpress.Xpf.Core.TypedStyles.DialogFooterTriggerExtension {
	}
	#endregion
	#region WizardButtonStyle
	/// <summary>
	/// Reports WizardButton as its target while keeping ButtonStyle's typed properties unchanged.
	/// </summary>
	public class WizardButtonStyle : System.Windows.Controls.TypedStyles.ButtonStyle {
		protected override System.Type GetTargetType() { return typeof(WizardButton); }
	}
	#endregion
	#region WizardButtonTriggerExtension
	public class WizardButtonTriggerExtension : System.Windows.Controls.TypedStyles.ButtonTriggerExtension {
	}
	#endregion
}
