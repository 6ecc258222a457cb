namespace DevExpress.Xpf.Accordion.TypedStyles {
	/// <summary>
	/// Enables you to create and control the appearance of the <see cref="DevExpress.Xpf.Accordion.AccordionExpandButton"/>.
	/// <para>The AccordionExpandButtonStyle defines a consistent appearance for its associated control and defines a collection of property values.</para>
	/// </summary>
	public class AccordionExpandButtonStyle: System.Windows.Controls.Primitives.TypedStyles.ToggleButtonStyle {
		/// <summary>
		/// This method is used in the designer.
		/// </summary>
		protected override System.Type GetTargetType() {
			// The target is AccordionExpandButton, which this class treats as a ToggleButton, so
			// the inherited IsChecked and the check events apply to it as well.
			return typeof(DevExpress.Xpf.Accordion.AccordionExpandButton);
		}
		/// <summary>
		/// Gets or sets the value that specifies whether expanders are displayed inside the <see cref="DevExpress.Xpf.Core.DXExpander.Header"/>, to the left of the header text, or to the right of header text.
		/// <para>This property is in effect when the <see cref="DevExpress.Xpf.Core.DXExpander.HeaderPosition"/>  of the expander is set to <see cref="DevExpress.Xpf.Accordion.AccordionHeaderPosition.Top"/>.</para>
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Accordion.AccordionExpandButton), "IsRightExpandButton")]
		public bool IsRightExpandButton { get { return GetValue<bool>(AccordionExpandButton.IsRightExpandButtonProperty, typeof(DevExpress.Xpf.Accordion.AccordionExpandButton)); } set { SetValue(AccordionExpandButton.IsRightExpandButtonProperty, value); } }
		/// <summary>
		/// Binding form of IsRightExpandButton. The description attribute takes its text from the
		/// control type and member name instead of a literal string.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Accordion.AccordionExpandButton), "IsRightExpandButton")]
		public System.Windows.Markup.MarkupExtension IsRightExpandButton_Source { get { return GetSource_(AccordionExpandButton.IsRightExpandButtonProperty); } set { SetSource(AccordionExpandButton.IsRightExpandButtonProperty, value); } }
		/// <summary>
		/// Gets the item's current state.
		/// <para>In order to set this property, you must switch the control into the Manual mode by setting the <see cref="DevExpress.Xpf.Accordion.AccordionControl.ItemProcessingMode"/> property to <see cref="DevExpress.Xpf.Accordion.ItemProcessingMode.Manual"/>.</para>
		/// <para>You can change property values by manipulating the <see cref="DevExpress.Xpf.Accordion.AccordionItem.IsExpanded"/> and <see cref="DevExpress.Xpf.Accordion.AccordionItem.IsSelected"/> properties.</para>
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Accordion.AccordionExpandButton), "ItemState")]
		public DevExpress.Xpf.Accordion.AccordionItemState ItemState { get { return GetValue<DevExpress.Xpf.Accordion.AccordionItemState>(AccordionExpandButton.ItemStateProperty, typeof(DevExpress.Xpf.Accordion.AccordionExpandButton)); } set { SetValue(AccordionExpandButton.ItemStateProperty, value); } }
		/// <summary>
		/// Binding form of ItemState. The summary above says the state is set only in Manual item
		/// processing mode, so a value supplied here may be replaced outside that mode.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Accordion.AccordionExpandButton), "ItemState")]
		public System.Windows.Markup.MarkupExtension ItemState_Source { get { return GetSource_(AccordionExpandButton.ItemStateProperty); } set { SetSource(AccordionExpandButton.ItemStateProperty, value); } }
		/// <summary>
		/// Gets the type of the current item.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Accordion.AccordionExpandButton), "ItemType")]
		public DevExpress.Xpf.Accordion.AccordionItemType ItemType { get { return GetValue<DevExpress.Xpf.Accordion.AccordionItemType>(AccordionExpandButton.ItemTypeProperty, typeof(DevExpress.Xpf.Accordion.AccordionExpandButton)); } set { SetValue(AccordionExpandButton.ItemTypeProperty, value); } }
		/// <summary>
		/// Binding form of ItemType, which uses ItemTypeProperty, the same key as ItemType.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Accordion.AccordionExpandButton), "ItemType")]
		public System.Windows.Markup.MarkupExtension ItemType_Source { get { return GetSource_(AccordionExpandButton.ItemTypeProperty); } set { SetSource(AccordionExpandButton.ItemTypeProperty, value); } }
	}
}
