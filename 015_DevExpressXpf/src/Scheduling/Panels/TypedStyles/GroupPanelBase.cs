/*
 * Gives styles and triggers a typed View member for GroupPanelBase, read and written through the
 * GroupPanelBase.ViewProperty key. The style class also has View_Source, which holds a
 * MarkupExtension under that same key. The trigger extension carries only the plain ViewBase
 * value.
 */
namespace DevExpress.Xpf.Scheduling.Panels.TypedStyles {
	public class GroupPanelBaseStyle : ControlIScrollPanelStyle {
		/// <summary>
		/// Returns GroupPanelBase as the type these setters are meant for.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(GroupPanelBase); }
		#region Properties
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(GroupPanelBase), "View")]
		public DevExpress.Xpf.Scheduling.ViewBase View { get { return GetValue<DevExpress.Xpf.Scheduling.ViewBase>(GroupPanelBase.ViewProperty, typeof(GroupPanelBase)); } set { SetValue(GroupPanelBase.ViewProperty, value); } }
		/// <summary>
		/// This has the same description attribute as View, so both members describe one property.
		/// Its setter stores a markup extension instead of a ViewBase.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(GroupPanelBase), "View")]
		public System.Windows.Markup.MarkupExtension View_Source { get { return GetSource_(GroupPanelBase.ViewProperty); } set { SetSource(GroupPanelBase.ViewProperty, value); } }

		#endregion //Properties
	}
	public class GroupPanelBaseTriggerExtension : ControlIScrollPanelTriggerExtension {
		#region Properties
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(GroupPanelBase), "View")]
		public DevExpress.Xpf.Scheduling.ViewBase View { get { return GetValue<DevExpress.Xpf.Scheduling.ViewBase>(GroupPanelBase.ViewProperty, typeof(GroupPanelBase)); } set { SetValue(GroupPanelBase.ViewProperty, value); } }

		#endregion //Properties
	}
}
