/*
 * Gives Bootstrap list editors their public CSS class properties, each mapped onto a differently
 * named slot of the base CSS class set. The list box, check box list and radio button list
 * variants repoint Control, and in two of them Item, to their own slots. The list box variant also
 * adds filter, icon, select-all and check box classes. PopulateClientCssClasses adds the item
 * class, and for the list box the check box class, to the set sent to the client, after the base
 * entries.
 */
namespace DevExpress.Web.Bootstrap {
	using DevExpress.Web.Internal;
	using System.Collections.Generic;
	using System.ComponentModel;
	using DevExpress.Web;
	/// <summary>
	/// Control and Item are aliases, so reading or writing either one changes the ListBox or
	/// ListBoxItem value of the base class.
	/// </summary>
	public class BootstrapListEditCssClasses : BootstrapEditorCssClassesBase {
		public BootstrapListEditCssClasses(ASPxWebControl control) : base(control) { }
		#region CSS classes
		[
		Description("Gets or sets the name of a CSS class applied to a list editor's root element."),
		AutoFormatEnable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)
		]
		public override string Control {
			get { return ListBox; }
			set { ListBox = value; }
		}
		[
		Description("Gets or sets the name of a CSS class applied to a list item element."),
		AutoFormatEnable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)
		]
		public string Item {
			get { return ListBoxItem; }
			set { ListBoxItem = value; }
		}
		#endregion
		protected override void PopulateClientCssClasses(Dictionary<string, string> dictionary) {
			base.PopulateClientCssClasses(dictionary);
			// Every class in this file inherits this entry, so check box and radio button lists
			// also send "lbi" with the list box item class.
			dictionary.Add("lbi", GetListBoxItemCssClass());
		}
	}
	public class BootstrapListBoxCssClasses : BootstrapListEditCssClasses {
		public BootstrapListBoxCssClasses(ASPxWebControl control) : base(control) { }
		#region CSS classes
		[
		Description("Gets or sets the name of a CSS class applied to the filter element."),
		AutoFormatEnable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)
		]
		public string Filter {
			get { return ListBoxFilter; }
			set { ListBoxFilter = value; }
		}
		[
		Description("Gets or sets the name of a CSS class applied to the filter editor element."),
		AutoFormatEnable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)
		]
		public string FilterEdit {
			get { return ListBoxFilterEdit; }
			set { ListBoxFilterEdit = value; }
		}
		[
		Description("Gets or sets the name of a CSS class applied to the filter editor's null text element."),
		AutoFormatEnable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)
		]
		public string FilterEditNullText {
			// Stored in the base NullText slot, so it shares its value with anything else that
			// reads NullText.
			get { return NullText; }
			set { NullText = value; }
		}
		[
		Description("The CSS class of an icon displayed by the Clear Filter button."),
		AutoFormatEnable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)
		]
		public string IconClearFilterButton {
			get { return IconClearButton; }
			set { IconClearButton = value; }
		}
		[
		Description("The CSS class of an icon displayed within the Hide Filter button."),
		AutoFormatEnable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)
		]
		public string IconHideFilterButton {
			get { return IconListBoxHideFilterButton; }
			set { IconListBoxHideFilterButton = value; }
		}
		[
		Description("The CSS class of an icon displayed within the Show Filter button."),
		AutoFormatEnable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)
		]
		public string IconShowFilterButton {
			get { return IconListBoxShowFilterButton; }
			set { IconListBoxShowFilterButton = value; }
		}
		[
		Description("Gets or sets the name of a CSS class applied to the Select All check box element."),
		AutoFormatEnable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)
		]
		public string SelectAll {
			get { return ListBoxSelectAll; }
			set { ListBoxSelectAll = value; }
		}
		[
		Description("Gets or sets the name of a CSS class applied to a selection check box element."),
		AutoFormatEnable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)
		]
		public new string CheckBox {
			// Re-declared only to expose the base check box class under these attributes; reading
			// and writing pass straight through to base.CheckBox.
			get { return base.CheckBox; }
			set { base.CheckBox = value; }
		}
		#endregion
		protected override void PopulateClientCssClasses(Dictionary<string, string> dictionary) {
			base.PopulateClientCssClasses(dictionary);
			// Runs after the base entries, so the dictionary holds "lbi" from the parent class and
			// then "lbc".
			dictionary.Add("lbc", GetCheckBoxCssClass());
		}
	}
	public class BootstrapCheckBoxListCssClasses : BootstrapListEditCssClasses {
		public BootstrapCheckBoxListCssClasses(ASPxWebControl control) : base(control) { }
		#region CSS classes
		[
		Description("Gets or sets the name of a CSS class applied to the Check Box List's root element."),
		AutoFormatEnable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)
		]
		public override string Control {
			get { return CheckBoxList; }
			set { CheckBoxList = value; }
		}
		[
		Description("Gets or sets the name of a CSS class applied to a list item element."),
		AutoFormatEnable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)
		]
		public new string Item {
			get { return CheckBox; }
			set { CheckBox = value; }
		}
		#endregion
	}
	public class BootstrapRadioButtonListCssClasses : BootstrapListEditCssClasses {
		public BootstrapRadioButtonListCssClasses(ASPxWebControl control) : base(control) { }
		#region CSS classes
		[
		Description("Gets or sets the name of a CSS class applied to the Radio Button List's root element."),
		AutoFormatEnable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)
		]
		public override string Control {
			get { return RadioButtonList; }
			set { RadioButtonList = value; }
		}
		[
		Description("Gets or sets the name of a CSS class applied to a list item element."),
		AutoFormatEnable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)
		]
		public new string Item {
			get { return RadioButton; }
			set { RadioButton = value; }
		}
		#endregion
	}
}
