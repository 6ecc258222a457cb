/*
 * Typed style and trigger wrappers for the bar controls. Each CLR property forwards to GetValue or
 * SetValue, keyed by the control's static property field, so XAML can set these values as typed
 * members. Style classes choose their target control by overriding GetTargetType. Trigger
 * extensions expose the same kind of members for their conditions. ShowSizeGrip on the status bar
 * style is the only member here that also has a MarkupExtension source form.
 */
namespace DevExpress.Xpf.Bars.TypedStyles {
	using System.ComponentModel;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	/// <summary>
	/// Trigger wrapper for ToolBarControl. Every getter passes typeof(ToolBarControl) along with
	/// the property key, and every setter forwards only the key and the value.
	/// </summary>
	public class ToolBarControlTriggerExtension : ToolBarControlBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(ToolBarControl), "AllowCollapse")]
		public bool AllowCollapse { get { return GetValue<bool>(ToolBarControl.AllowCollapseProperty, typeof(ToolBarControl)); } set { SetValue(ToolBarControl.AllowCollapseProperty, value); } }
		[DXTypedStyleDescription(typeof(ToolBarControl), "AllowQuickCustomization")]
		public bool AllowQuickCustomization { get { return GetValue<bool>(ToolBarControl.AllowQuickCustomizationProperty, typeof(ToolBarControl)); } set { SetValue(ToolBarControl.AllowQuickCustomizationProperty, value); } }
		[DXTypedStyleDescription(typeof(ToolBarControl), "IsCollapsed")]
		public bool IsCollapsed { get { return GetValue<bool>(ToolBarControl.IsCollapsedProperty, typeof(ToolBarControl)); } set { SetValue(ToolBarControl.IsCollapsedProperty, value); } }
		/// <summary>
		/// Orientation is the only member of this class that is not a bool; it uses the WPF
		/// Orientation enum.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToolBarControl), "Orientation")]
		public System.Windows.Controls.Orientation Orientation { get { return GetValue<System.Windows.Controls.Orientation>(ToolBarControl.OrientationProperty, typeof(ToolBarControl)); } set { SetValue(ToolBarControl.OrientationProperty, value); } }
		[DXTypedStyleDescription(typeof(ToolBarControl), "RotateWhenVertical")]
		public bool RotateWhenVertical { get { return GetValue<bool>(ToolBarControl.RotateWhenVerticalProperty, typeof(ToolBarControl)); } set { SetValue(ToolBarControl.RotateWhenVerticalProperty, value); } }
		[DXTypedStyleDescription(typeof(ToolBarControl), "ShowDragWidget")]
		public bool ShowDragWidget { get { return GetValue<bool>(ToolBarControl.ShowDragWidgetProperty, typeof(ToolBarControl)); } set { SetValue(ToolBarControl.ShowDragWidgetProperty, value); } }
		[DXTypedStyleDescription(typeof(ToolBarControl), "UseWholeRow")]
		public bool UseWholeRow { get { return GetValue<bool>(ToolBarControl.UseWholeRowProperty, typeof(ToolBarControl)); } set { SetValue(ToolBarControl.UseWholeRowProperty, value); } }
		/// <summary>
		/// ActualShowDragWidget is hidden from property browsers by Browsable(false), but it can
		/// still be read and written through this wrapper like the others.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToolBarControl), "ActualShowDragWidget")]
		[Browsable(false)]
		public bool ActualShowDragWidget { get { return GetValue<bool>(ToolBarControl.ActualShowDragWidgetProperty, typeof(ToolBarControl)); } set { SetValue(ToolBarControl.ActualShowDragWidgetProperty, value); } }
	}
	public class MainMenuControlStyle : ToolBarControlBaseStyle {
		/// <summary>
		/// The main menu style adds no properties; it only retargets the shared
		/// ToolBarControlBaseStyle to MainMenuControl.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(MainMenuControl); }
	}
	/// <summary>
	/// Empty class, so the main menu trigger offers only what ToolBarControlBaseTriggerExtension
	/// already defines.
	/// </summary>
	public class MainMenuControlTriggerExtension : ToolBarControlBaseTriggerExtension {
	}
	public class StatusBarControlStyle : ToolBarControlBaseStyle {
		protected override System.Type GetTargetType() { return typeof(StatusBarControl); }
		[DXTypedStyleDescription(typeof(StatusBarControl), "ShowSizeGrip")]
		public bool ShowSizeGrip { get { return GetValue<bool>(StatusBarControl.ShowSizeGripProperty, typeof(StatusBarControl)); } set { SetValue(StatusBarControl.ShowSizeGripProperty, value); } }
		/// <summary>
		/// This _Source twin shares the property key and description attribute with ShowSizeGrip.
		/// It stores a MarkupExtension through SetSource instead of a literal bool, so a markup
		/// extension can supply the value.
		/// </summary>
		[DXTypedStyleDescription(typeof(StatusBarControl), "ShowSizeGrip")]
		public System.Windows.Markup.MarkupExtension ShowSizeGrip_Source { get { return GetSource_(StatusBarControl.ShowSizeGripProperty); } set { SetSource(StatusBarControl.ShowSizeGripProperty, value); } }
	}
	/// <summary>
	/// The trigger form offers only the literal bool; unlike the style, it has no _Source
	/// counterpart.
	/// </summary>
	public class StatusBarControlTriggerExtension : ToolBarControlBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(StatusBarControl), "ShowSizeGrip")]
		public bool ShowSizeGrip { get { return GetValue<bool>(StatusBarControl.ShowSizeGripProperty, typeof(StatusBarControl)); } set { SetValue(StatusBarControl.ShowSizeGripProperty, value); } }
	}
}
