using DevExpress.Xpf.Accordion;
namespace DevExpress.Xpf.Accordion.TypedStyles {
	/// <summary>
	/// Defines the values to apply to the <see cref="AccordionExpandButton"/> style properties when the specified condition is true.
	/// </summary>
	public class AccordionExpandButtonTriggerExtension: System.Windows.Controls.Primitives.TypedStyles.ToggleButtonTriggerExtension {
		/// <summary>
		/// Gets or sets the value that specifies whether expanders are displayed inside the <see cref="DevExpress.Xpf.Core.DXExpander.Header"/>, to the left of the header text, or to the right of header text.
		/// <para>This property is in effect when the <see cref="DevExpress.Xpf.Core.DXExpander.HeaderPosition"/>  of the expander is set to <see cref="DevExpress.Xpf.Accordion.AccordionHeaderPosition.Top"/>.</para>
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Accordion.AccordionExpandButton), "IsRightExpandButton")]
		public bool IsRightExpandButton { get { return GetValue<bool>(AccordionExpandButton.IsRightExpandButtonProperty, typeof(DevExpress.Xpf.Accordion.AccordionExpandButton)); } set { SetValue(AccordionExpandButton.IsRightExpandButtonProperty, value); } }
		/// <summary>
		/// Gets the item's current state.
		/// <para>In order to set this property, you must switch the control into the Manual mode by setting the <see cref="DevExpress.Xpf.Accordion.AccordionControl.ItemProcessingMode"/> property to <see cref="DevExpress.Xpf.Accordion.ItemProcessingMode.Manual"/>.</para>
		/// <para>You can change property values by manipulating the <see cref="DevExpress.Xpf.Accordion.AccordionItem.IsExpanded"/> and <see cref="DevExpress.Xpf.Accordion.AccordionItem.IsSelected"/> properties.</para>
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Accordion.AccordionExpandButton), "ItemState")]
		public DevExpress.Xpf.Accordion.AccordionItemState ItemState { get { return GetValue<DevExpress.Xpf.Accordion.AccordionItemState>(AccordionExpandButton.ItemStateProperty, typeof(DevExpress.Xpf.Accordion.AccordionExpandButton)); } set { SetValue(AccordionExpandButton.ItemStateProperty, value); } }
		/// <summary>
		/// Gets the type of the current item.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Accordion.AccordionExpandButton), "ItemType")]
		public DevExpress.Xpf.Accordion.AccordionItemType ItemType { get { return GetValue<DevExpress.Xpf.Accordion.AccordionItemType>(AccordionExpandButton.ItemTypeProperty, typeof(DevExpress.Xpf.Accordion.AccordionExpandButton)); } set { SetValue(AccordionExpandButton.ItemTypeProperty, value); } }
	}
}
