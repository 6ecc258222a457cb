namespace System.Windows.Controls.TypedStyles {
	using System;
	using System.Windows.Controls;
	using System.Windows.Controls.Primitives;
	using System.Windows.Controls.Primitives.TypedStyles;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	
	/// <summary>
	/// Typed style for ComboBox; each control property appears twice, once as a typed value and
	/// once as a _Source markup extension, and both write to the same dependency property.
	/// </summary>
	public class ComboBoxStyle : SelectorStyle {
		/// <summary>
		/// The target type returned here is ComboBox, so the properties set through this style
		/// apply only to ComboBox and its subclasses.
		/// </summary>
		protected override Type GetTargetType() { return typeof(ComboBox); }
        /// <summary> Gets or sets a value that indicates whether the drop-down for a combo box is currently open.  </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.Description("Gets or sets a value that indicates whether the drop-down for a combo box is currently open.  ")]
        [System.ComponentModel.Category("Appearance")]
		public bool IsDropDownOpen {
			// The owner type ComboBox is passed with the property so the read resolves against
			// ComboBox when nothing was set on this style.
			get { return GetValue<bool>(System.Windows.Controls.ComboBox.IsDropDownOpenProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.IsDropDownOpenProperty, value); }
		}
        /// <summary> Gets or sets a value that indicates whether the drop-down for a combo box is currently open.  </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.Category("Appearance")]
        [System.ComponentModel.Description("Gets or sets a value that indicates whether the drop-down for a combo box is currently open.  ")]
		public MarkupExtension IsDropDownOpen_Source {
			// Reads back the markup extension, such as a binding or resource reference, that was
			// stored for IsDropDownOpen; the typed IsDropDownOpen member writes to the same
			// property.
			get { return GetSource_(System.Windows.Controls.ComboBox.IsDropDownOpenProperty); }
			// Setting a source and setting IsDropDownOpen both write to one dependency property,
			// so the later assignment decides the value.
			set { SetSource(System.Windows.Controls.ComboBox.IsDropDownOpenProperty, value); }
		}
        /// <summary> Gets or sets a value that enables or disables editing of the text in text box of the  \"System.Windows.Controls.ComboBox\" . </summary>
        [System.ComponentModel.Description("Gets or sets a value that enables or disables editing of the text in text box of the \"System.Windows.Controls.ComboBox\" . ")]
		public bool IsEditable {
			get { return GetValue<bool>(System.Windows.Controls.ComboBox.IsEditableProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.IsEditableProperty, value); }
		}
        /// <summary> Gets or sets a value that enables or disables editing of the text in text box of the  \"System.Windows.Controls.ComboBox\" . </summary>
        [System.ComponentModel.Description("Gets or sets a value that enables or disables editing of the text in text box of the \"System.Windows.Controls.ComboBox\" . ")]
		public MarkupExtension IsEditable_Source {
			get { return GetSource_(System.Windows.Controls.ComboBox.IsEditableProperty); }
			set { SetSource(System.Windows.Controls.ComboBox.IsEditableProperty, value); }
		}
        /// <summary> Gets or sets a value that enables selection-only mode, in which the contents of the combo box are selectable but not editable. </summary>
        [System.ComponentModel.Description("Gets or sets a value that enables selection-only mode, in which the contents of the combo box are selectable but not editable. ")]
		public bool IsReadOnly {
			get { return GetValue<bool>(System.Windows.Controls.ComboBox.IsReadOnlyProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.IsReadOnlyProperty, value); }
		}
        /// <summary> Gets or sets a value that enables selection-only mode, in which the contents of the combo box are selectable but not editable. </summary>
        [System.ComponentModel.Description("Gets or sets a value that enables selection-only mode, in which the contents of the combo box are selectable but not editable. ")]
		public MarkupExtension IsReadOnly_Source {
			get { return GetSource_(System.Windows.Controls.ComboBox.IsReadOnlyProperty); }
			set { SetSource(System.Windows.Controls.ComboBox.IsReadOnlyProperty, value); }
		}
        /// <summary> Gets or sets the maximum height for a combo box drop-down. </summary>
        [System.ComponentModel.Description("Gets or sets the maximum height for a combo box drop-down. ")]
        [System.ComponentModel.Category("Layout")]
		public double MaxDropDownHeight {
			get { return GetValue<double>(System.Windows.Controls.ComboBox.MaxDropDownHeightProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.MaxDropDownHeightProperty, value); }
		}
        /// <summary> Gets or sets the maximum height for a combo box drop-down. </summary>
        [System.ComponentModel.Description("Gets or sets the maximum height for a combo box drop-down. ")]
        [System.ComponentModel.Category("Layout")]
		public MarkupExtension MaxDropDownHeight_Source {
			get { return GetSource_(System.Windows.Controls.ComboBox.MaxDropDownHeightProperty); }
			set { SetSource(System.Windows.Controls.ComboBox.MaxDropDownHeightProperty, value); }
		}
		/// <summary>
		/// This member has no summary because its property comes from LocalProperties rather than a
		/// public field on ComboBox.
		/// </summary>
		public bool ShouldPreserveUserEnteredPrefix {
			// LocalProperties.ComboBox_ShouldPreserveUserEnteredPrefix is read through Value, so
			// the property object is only obtained when this member is accessed.
			get { return GetValue<bool>(LocalProperties.ComboBox_ShouldPreserveUserEnteredPrefix.Value, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(LocalProperties.ComboBox_ShouldPreserveUserEnteredPrefix.Value, value); }
		}
		/// <summary>
		/// Source counterpart that goes through the same LocalProperties entry, so it targets the
		/// same property as ShouldPreserveUserEnteredPrefix.
		/// </summary>
		public MarkupExtension ShouldPreserveUserEnteredPrefix_Source {
			get { return GetSource_(LocalProperties.ComboBox_ShouldPreserveUserEnteredPrefix.Value); }
			set { SetSource(LocalProperties.ComboBox_ShouldPreserveUserEnteredPrefix.Value, value); }
		}
        /// <summary> Gets or sets whether a  \"System.Windows.Controls.ComboBox\"  that is open and displays a drop-down control will remain open when a user clicks the  \"System.Windows.Controls.TextBox\" . </summary>
        [System.ComponentModel.Description("Gets or sets whether a \"System.Windows.Controls.ComboBox\"  that is open and displays a drop-down control will remain open when a user clicks the \"System.Windows.Controls.TextBox\" . ")]
		public bool StaysOpenOnEdit {
			get { return GetValue<bool>(System.Windows.Controls.ComboBox.StaysOpenOnEditProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.StaysOpenOnEditProperty, value); }
		}
        /// <summary> Gets or sets whether a  \"System.Windows.Controls.ComboBox\"  that is open and displays a drop-down control will remain open when a user clicks the  \"System.Windows.Controls.TextBox\" . </summary>
        [System.ComponentModel.Description("Gets or sets whether a \"System.Windows.Controls.ComboBox\"  that is open and displays a drop-down control will remain open when a user clicks the \"System.Windows.Controls.TextBox\" . ")]
		public MarkupExtension StaysOpenOnEdit_Source {
			get { return GetSource_(System.Windows.Controls.ComboBox.StaysOpenOnEditProperty); }
			set { SetSource(System.Windows.Controls.ComboBox.StaysOpenOnEditProperty, value); }
		}
        /// <summary> Gets or sets the text of the currently selected item. </summary>
        [System.ComponentModel.Description("Gets or sets the text of the currently selected item. ")]
		public string Text {
			// Text is typed as a string, so the getter may return null when no text was set.
			get { return GetValue<string>(System.Windows.Controls.ComboBox.TextProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.TextProperty, value); }
		}
        /// <summary> Gets or sets the text of the currently selected item. </summary>
        [System.ComponentModel.Description("Gets or sets the text of the currently selected item. ")]
		public MarkupExtension Text_Source {
			get { return GetSource_(System.Windows.Controls.ComboBox.TextProperty); }
			set { SetSource(System.Windows.Controls.ComboBox.TextProperty, value); }
		}
		public ComboBoxStyle() { }
	}
	/// <summary>
	/// Trigger condition for ComboBox; unlike the style, it has no _Source members, so each
	/// condition is a fixed value.
	/// </summary>
	public class ComboBoxTriggerExtension : SelectorTriggerExtension {
        /// <summary> Gets or sets a value that indicates whether the drop-down for a combo box is currently open.  </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.Description("Gets or sets a value that indicates whether the drop-down for a combo box is currently open.  ")]
        [System.ComponentModel.Category("Appearance")]
		public bool IsDropDownOpen {
			// The values set on a trigger are the ones the trigger compares against; they are not
			// values assigned to the control.
			get { return GetValue<bool>(System.Windows.Controls.ComboBox.IsDropDownOpenProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.IsDropDownOpenProperty, value); }
		}
        /// <summary> Gets or sets a value that enables or disables editing of the text in text box of the  \"System.Windows.Controls.ComboBox\" . </summary>
        [System.ComponentModel.Description("Gets or sets a value that enables or disables editing of the text in text box of the \"System.Windows.Controls.ComboBox\" . ")]
		public bool IsEditable {
			get { return GetValue<bool>(System.Windows.Controls.ComboBox.IsEditableProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.IsEditableProperty, value); }
		}
        /// <summary> Gets or sets a value that enables selection-only mode, in which the contents of the combo box are selectable but not editable. </summary>
        [System.ComponentModel.Description("Gets or sets a value that enables selection-only mode, in which the contents of the combo box are selectable but not editable. ")]
		public bool IsReadOnly {
			get { return GetValue<bool>(System.Windows.Controls.ComboBox.IsReadOnlyProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.IsReadOnlyProperty, value); }
		}
        /// <summary> Gets or sets the maximum height for a combo box drop-down. </summary>
        [System.ComponentModel.Description("Gets or sets the maximum height for a combo box drop-down. ")]
        [System.ComponentModel.Category("Layout")]
		public double MaxDropDownHeight {
			get { return GetValue<double>(System.Windows.Controls.ComboBox.MaxDropDownHeightProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.MaxDropDownHeightProperty, value); }
		}
		/// <summary>
		/// Uses the same LocalProperties entry as the style, so a trigger and a style setter refer
		/// to the same property.
		/// </summary>
		public bool ShouldPreserveUserEnteredPrefix {
			get { return GetValue<bool>(LocalProperties.ComboBox_ShouldPreserveUserEnteredPrefix.Value, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(LocalProperties.ComboBox_ShouldPreserveUserEnteredPrefix.Value, value); }
		}
        /// <summary> Gets or sets whether a  \"System.Windows.Controls.ComboBox\"  that is open and displays a drop-down control will remain open when a user clicks the  \"System.Windows.Controls.TextBox\" . </summary>
        [System.ComponentModel.Description("Gets or sets whether a \"System.Windows.Controls.ComboBox\"  that is open and displays a drop-down control will remain open when a user clicks the \"System.Windows.Controls.TextBox\" . ")]
		public bool StaysOpenOnEdit {
			get { return GetValue<bool>(System.Windows.Controls.ComboBox.StaysOpenOnEditProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.StaysOpenOnEditProperty, value); }
		}
        /// <summary> Gets or sets the text of the currently selected item. </summary>
        [System.ComponentModel.Description("Gets or sets the text of the currently selected item. ")]
		public string Text {
			get { return GetValue<string>(System.Windows.Controls.ComboBox.TextProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.TextProperty, value); }
		}
        /// <summary> Gets the item that is displayed in the selection box. </summary>
        [System.ComponentModel.Description("Gets the item that is displayed in the selection box. ")]
		public object SelectionBoxItem {
			// SelectionBoxItem is described as get-only on the control, but here it is exposed
			// with a setter because a trigger needs a value to match.
			get { return GetValue<object>(System.Windows.Controls.ComboBox.SelectionBoxItemProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.SelectionBoxItemProperty, value); }
		}
        /// <summary> Gets a composite string that specifies how to format the selected item in the selection box if it is displayed as a string. </summary>
        [System.ComponentModel.Description("Gets a composite string that specifies how to format the selected item in the selection box if it is displayed as a string.")]
		public string SelectionBoxItemStringFormat {
			// Matched as a plain string compared with the control's format, so the string must be
			// equal as written.
			get { return GetValue<string>(System.Windows.Controls.ComboBox.SelectionBoxItemStringFormatProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.SelectionBoxItemStringFormatProperty, value); }
		}
        /// <summary> Gets the item template of the selection box content. </summary>
        [System.ComponentModel.Description("Gets the item template of the selection box content. ")]
		public DataTemplate SelectionBoxItemTemplate {
			// Matches a DataTemplate instance; a template with the same content but a different
			// instance does not match.
			get { return GetValue<DataTemplate>(System.Windows.Controls.ComboBox.SelectionBoxItemTemplateProperty, typeof(System.Windows.Controls.ComboBox)); }
			set { SetValue(System.Windows.Controls.ComboBox.SelectionBoxItemTemplateProperty, value); }
		}
		public ComboBoxTriggerExtension() : base() { }
	}
	/// <summary>
	/// Adds no properties to ListBoxItemStyle; it only narrows the target type to ComboBoxItem.
	/// </summary>
	public class ComboBoxItemStyle : ListBoxItemStyle {
		protected override Type GetTargetType() { return typeof(ComboBoxItem); }
		public ComboBoxItemStyle() : base() { }
	}
	/// <summary>
	/// Trigger for ComboBoxItem; it adds IsHighlighted on top of the conditions inherited from
	/// ListBoxItemTriggerExtension.
	/// </summary>
	public class ComboBoxItemTriggerExtension : ListBoxItemTriggerExtension {
        /// <summary> Gets a value that indicates whether the item is highlighted.   </summary>
        [System.ComponentModel.Description("Gets a value that indicates whether the item is highlighted.   ")]
		public bool IsHighlighted {
			// IsHighlighted is described as read-only on the item, so it is useful only as a
			// trigger condition.
			get { return GetValue<bool>(ComboBoxItem.IsHighlightedProperty, typeof(ComboBoxItem)); }
			set { SetValue(ComboBoxItem.IsHighlightedProperty, value); }
		}
		public ComboBoxItemTriggerExtension() : base() { }
	}
}
