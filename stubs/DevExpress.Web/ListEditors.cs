// Stand-in for the web-controls library's list editors (list box, combo box, token box, radio button list, check box, radio button), their properties and helpers, written from 053's Bootstrap list editors.
namespace DevExpress.Web {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.Globalization;
	using System.Linq;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Utils;
	using DevExpress.Web.Internal;

	/// <summary>How a combo box narrows its list while the user types.</summary>
	public enum IncrementalFilteringMode { Contains, StartsWith, None }
	/// <summary>How a list box selects: one item, several, or by a check column.</summary>
	public enum ListEditSelectionMode { Single, Multiple, CheckColumn }

	/// <summary>The settings of a list editor: its items and the data fields they come from.</summary>
	public class ListEditProperties : EditPropertiesBase {
		ListEditItemCollection items;
		ImageProperties itemImage;
		public ListEditProperties() { }
		public ListEditProperties(IPropertiesOwner owner) : base(owner) { }
		protected virtual ListEditItemCollection CreateItems() { return new ListEditItemCollection(this); }
		public ListEditItemCollection Items { get { return items ?? (items = CreateItems()); } }
		public string TextField { get { return GetStringProperty("TextField", string.Empty); } set { SetStringProperty("TextField", string.Empty, value); } }
		public string ValueField { get { return GetStringProperty("ValueField", string.Empty); } set { SetStringProperty("ValueField", string.Empty, value); } }
		public string ImageUrlField { get { return GetStringProperty("ImageUrlField", string.Empty); } set { SetStringProperty("ImageUrlField", string.Empty, value); } }
		public string TextFormatString { get { return GetStringProperty("TextFormatString", string.Empty); } set { SetStringProperty("TextFormatString", string.Empty, value); } }
		/// <summary>The items are made anew on each request (bound from data), so they are not kept in view state.</summary>
		public bool PreventSaveItemsInViewState { get { return GetBoolProperty("PreventSaveItemsInViewState", false); } set { SetBoolProperty("PreventSaveItemsInViewState", false, value); } }
		public ImageProperties ItemImage { get { return itemImage ?? (itemImage = new ImageProperties(this)); } }
		public DefaultBoolean EnableSynchronization { get { return GetObjectProperty("EnableSynchronization", DefaultBoolean.Default); } set { SetObjectProperty("EnableSynchronization", DefaultBoolean.Default, value); } }
		public DataSecurityMode DataSecurityMode { get { return GetObjectProperty("DataSecurityMode", GetDefaultDataSecurityMode()); } set { SetObjectProperty("DataSecurityMode", GetDefaultDataSecurityMode(), value); } }
		protected virtual DataSecurityMode GetDefaultDataSecurityModeCore() { return DataSecurityMode.Default; }
		DataSecurityMode GetDefaultDataSecurityMode() { return GetDefaultDataSecurityModeCore(); }
		/// <summary>The items' text: the format string applied to the value when one is set.</summary>
		public override string GetDisplayText(object value) {
			ListEditItem item = Items.FindByValue(value);
			if(item != null) return string.IsNullOrEmpty(TextFormatString) ? item.Text : string.Format(CultureInfo.CurrentCulture, TextFormatString, item.Text, item.Value);
			return base.GetDisplayText(value);
		}
	}

	/// <summary>The settings of a list box: rows, columns, selection, filtering and the item template.</summary>
	public partial class ListBoxProperties {
		ListBoxColumnCollection columns;
		ListBoxFilteringSettings filteringSettings;
		ListBoxItemStyle itemStyle;
		InternalCheckBoxImageProperties checkBoxChecked, checkBoxUnchecked;
		EditorDecorationStyle checkBox, checkBoxFocused;
		public ListBoxProperties() { }
		public ListBoxProperties(IPropertiesOwner owner) : base(owner) { }
		protected override ListEditItemCollection CreateItems() { return CreateListEditItemCollection(true); }
		protected override DataSecurityMode GetDefaultDataSecurityModeCore() { return GetDefaultDataSecurityMode(); }
		public ListBoxColumnCollection Columns { get { return columns ?? (columns = CreateColumns() ?? new ListBoxColumnCollection(this)); } }
		/// <summary>The columns shown (all of them unless a column is hidden).</summary>
		public List<ListBoxColumn> VisibleColumns { get { return Columns.Where(c => c.Visible).ToList(); } }
		/// <summary>The items shown: all items (the stand-in filters none on the server).</summary>
		public ListEditItemCollection VisibleItems { get { return Items; } }
		public int Rows { get { return GetIntProperty("Rows", 0); } set { CheckRowsValue(value); SetIntProperty("Rows", 0, value); } }
		public ListEditSelectionMode SelectionMode { get { return GetObjectProperty("SelectionMode", ListEditSelectionMode.Single); } set { SetObjectProperty("SelectionMode", ListEditSelectionMode.Single, value); } }
		public bool EnableSelectAll { get { return GetBoolProperty("EnableSelectAll", false); } set { SetBoolProperty("EnableSelectAll", false, value); } }
		public string SelectAllText { get { return GetStringProperty("SelectAllText", "Select All"); } set { SetStringProperty("SelectAllText", "Select All", value); } }
		public ListBoxFilteringSettings FilteringSettings { get { return filteringSettings ?? (filteringSettings = new ListBoxFilteringSettings(this)); } }
		public ListBoxItemStyle ItemStyle { get { return itemStyle ?? (itemStyle = new ListBoxItemStyle()); } }
		public InternalCheckBoxImageProperties CheckBoxChecked { get { return checkBoxChecked ?? (checkBoxChecked = new InternalCheckBoxImageProperties()); } }
		public InternalCheckBoxImageProperties CheckBoxUnchecked { get { return checkBoxUnchecked ?? (checkBoxUnchecked = new InternalCheckBoxImageProperties()); } }
		public EditorDecorationStyle CheckBox { get { return checkBox ?? (checkBox = new EditorDecorationStyle()); } }
		public EditorDecorationStyle CheckBoxFocused { get { return checkBoxFocused ?? (checkBoxFocused = new EditorDecorationStyle()); } }
		/// <summary>The template that draws each item (none: items draw their text).</summary>
		public ITemplate ItemTemplate { get; set; }
		public ITemplate GetItemTemplate() { return ItemTemplate; }
	}
	/// <summary>The list box settings of a combo box's drop-down list.</summary>
	public partial class ComboBoxListBoxProperties {
		public ComboBoxListBoxProperties() { }
		public ComboBoxListBoxProperties(IPropertiesOwner owner) : base(owner) { }
		/// <summary>The combo box (or token box) whose list these settings are.</summary>
		public ComboBoxProperties AutoCompleteBox { get { return Owner as ComboBoxProperties; } }
	}
	/// <summary>How a list box's search box filters its items.</summary>
	public class ListBoxFilteringSettings : PropertiesBase {
		public ListBoxFilteringSettings() { }
		public ListBoxFilteringSettings(IPropertiesOwner owner) : base(owner) { }
		public bool ShowSearchUI { get { return GetBoolProperty("ShowSearchUI", false); } set { SetBoolProperty("ShowSearchUI", false, value); } }
		public string CustomEditorID { get { return GetStringProperty("CustomEditorID", string.Empty); } set { SetStringProperty("CustomEditorID", string.Empty, value); } }
		public bool UseCompactView { get { return GetBoolProperty("UseCompactView", true); } set { SetBoolProperty("UseCompactView", true, value); } }
		public bool EnableAnimation { get { return GetBoolProperty("EnableAnimation", true); } set { SetBoolProperty("EnableAnimation", true, value); } }
		public string EditorNullText { get { return GetStringProperty("EditorNullText", string.Empty); } set { SetStringProperty("EditorNullText", string.Empty, value); } }
		public NullTextDisplayMode EditorNullTextDisplayMode { get { return GetObjectProperty("EditorNullTextDisplayMode", NullTextDisplayMode.Unfocused); } set { SetObjectProperty("EditorNullTextDisplayMode", NullTextDisplayMode.Unfocused, value); } }
	}

	/// <summary>A combo box's settings: its list (kept in the drop-down list box's settings) and the drop-down's behaviour.</summary>
	public partial class ComboBoxProperties {
		ComboBoxListBoxProperties listBoxProperties;
		readonly AppearanceStyleBase listBoxStyle = new AppearanceStyleBase();
		/// <summary>The settings of the drop-down list: the items, columns and item look live there.</summary>
		public ComboBoxListBoxProperties ListBoxProperties { get { return listBoxProperties ?? (listBoxProperties = CreateListBoxProperties()); } }
		public ListEditItemCollection Items { get { return ListBoxProperties.Items; } }
		public ListBoxColumnCollection Columns { get { return ListBoxProperties.Columns; } }
		public ListBoxItemStyle ItemStyle { get { return ListBoxProperties.ItemStyle; } }
		public ImageProperties ItemImage { get { return ListBoxProperties.ItemImage; } }
		public string ImageUrlField { get { return ListBoxProperties.ImageUrlField; } set { ListBoxProperties.ImageUrlField = value; } }
		public int Rows { get { return ListBoxProperties.Rows; } set { ListBoxProperties.Rows = value; } }
		public AppearanceStyleBase ListBoxStyle { get { return listBoxStyle; } }
		/// <summary>The list shows several columns of each item.</summary>
		public bool IsMultiColumn { get { return Columns.Count > 0; } }
		public string TextFormatString { get { return GetStringProperty("TextFormatString", string.Empty); } set { SetStringProperty("TextFormatString", string.Empty, value); } }
		public DefaultBoolean EnableSynchronization { get { return GetObjectProperty("EnableSynchronization", DefaultBoolean.Default); } set { SetObjectProperty("EnableSynchronization", DefaultBoolean.Default, value); } }
		public DataSecurityMode DataSecurityMode { get { return GetObjectProperty("DataSecurityMode", DataSecurityMode.Default); } set { SetObjectProperty("DataSecurityMode", DataSecurityMode.Default, value); } }
		public IncrementalFilteringMode IncrementalFilteringMode { get { return GetObjectProperty("IncrementalFilteringMode", IncrementalFilteringMode.Contains); } set { SetObjectProperty("IncrementalFilteringMode", IncrementalFilteringMode.Contains, value); } }
		public bool ShowImageInEditBox { get { return GetBoolProperty("ShowImageInEditBox", false); } set { SetBoolProperty("ShowImageInEditBox", false, value); } }
		/// <summary>The size of the drop-down list (empty: as the items need).</summary>
		public Unit DropDownHeight { get { return GetUnitProperty("DropDownHeight", Unit.Empty); } set { SetUnitProperty("DropDownHeight", Unit.Empty, value); } }
		public Unit DropDownWidth { get { return GetUnitProperty("DropDownWidth", Unit.Empty); } set { SetUnitProperty("DropDownWidth", Unit.Empty, value); } }
		/// <summary>Whether text can be typed (DropDown) or only an item picked (DropDownList); a change tells OnDropDownStyleChanged.</summary>
		public DropDownStyle DropDownStyle { get { return DropDownStyleInternal; } set { DropDownStyleInternal = value; OnDropDownStyleChanged(); } }
		/// <summary>The text shown for a value: the item's text (formatted when a format string is set), else the value as text.</summary>
		public override string GetDisplayText(object value) {
			ListEditItem item = Items.FindByValue(value);
			if(item != null) return string.IsNullOrEmpty(TextFormatString) ? item.Text : string.Format(CultureInfo.CurrentCulture, TextFormatString, item.Text, item.Value);
			return base.GetDisplayText(value);
		}
	}

	/// <summary>A token box's settings: its tokens and their looks, besides the combo box's.</summary>
	public partial class TokenBoxProperties {
		TokenCollection tokens;
		readonly ExtendedStyleBase tokenStyle = new ExtendedStyleBase(), tokenHoverStyle = new ExtendedStyleBase(), tokenTextStyle = new ExtendedStyleBase(),
			tokenBoxInputStyle = new ExtendedStyleBase(), tokenRemoveButtonStyle = new ExtendedStyleBase(), tokenRemoveButtonHoverStyle = new ExtendedStyleBase();
		static readonly object eventTokensChanged = new object(), eventCustomTokensAdded = new object();
		/// <summary>The keys the token box's events are kept under.</summary>
		public object EventTokensChanged { get { return eventTokensChanged; } }
		public object EventCustomTokensAdded { get { return eventCustomTokensAdded; } }
		public TokenCollection Tokens { get { return tokens ?? (tokens = CreateTokens()); } set { Tokens.Assign(value); } }
		public bool AllowCustomTokens { get { return GetBoolProperty("AllowCustomTokens", false); } set { SetBoolProperty("AllowCustomTokens", false, value); } }
		public bool CaseSensitiveTokens { get { return GetBoolProperty("CaseSensitiveTokens", true); } set { SetBoolProperty("CaseSensitiveTokens", true, value); } }
		public ExtendedStyleBase TokenStyle { get { return tokenStyle; } }
		public ExtendedStyleBase TokenHoverStyle { get { return tokenHoverStyle; } }
		public ExtendedStyleBase TokenTextStyle { get { return tokenTextStyle; } }
		public ExtendedStyleBase TokenBoxInputStyle { get { return tokenBoxInputStyle; } }
		public ExtendedStyleBase TokenRemoveButtonStyle { get { return tokenRemoveButtonStyle; } }
		public ExtendedStyleBase TokenRemoveButtonHoverStyle { get { return tokenRemoveButtonHoverStyle; } }
		protected override EditClientSideEventsBase CreateClientSideEvents() { return new TokenBoxClientSideEvents(this); }
	}
	/// <summary>The token box's client events.</summary>
	public partial class TokenBoxClientSideEvents : EditClientSideEventsBase {
		public TokenBoxClientSideEvents() { }
		public TokenBoxClientSideEvents(IPropertiesOwner owner) : base(owner) { }
		public string TokensChanged { get { return GetEventHandler("TokensChanged"); } set { SetEventHandler("TokensChanged", value); } }
	}
	/// <summary>The tokens of a token box, in order.</summary>
	public partial class TokenCollection : List<string> {
		public TokenCollection() { }
		public TokenCollection(string[] items) { if(items != null) AddRange(items); }
		public TokenCollection(TokenBoxProperties properties) { Properties = properties; }
		protected TokenBoxProperties Properties { get; private set; }
		public void Assign(IEnumerable<string> source) {
			if(ReferenceEquals(source, this)) return;
			List<string> copy = source == null ? new List<string>() : source.ToList();
			Clear();
			AddRange(copy);
		}
		/// <summary>The tokens as one text, separated by commas.</summary>
		public override string ToString() { return string.Join(",", this); }
	}

	/// <summary>A radio button list's settings.</summary>
	public class RadioButtonListProperties : ListEditProperties {
		public RadioButtonListProperties() { }
		public RadioButtonListProperties(IPropertiesOwner owner) : base(owner) { }
	}
	/// <summary>A check box's settings: its value states and looks.</summary>
	public partial class CheckBoxProperties {
		public ToggleSwitchDisplayMode ToggleSwitchDisplayMode { get { return GetObjectProperty("ToggleSwitchDisplayMode", default(ToggleSwitchDisplayMode)); } set { SetObjectProperty("ToggleSwitchDisplayMode", default(ToggleSwitchDisplayMode), value); } }
		public bool AllowGrayed { get { return GetBoolProperty("AllowGrayed", false); } set { SetBoolProperty("AllowGrayed", false, value); } }
		public bool AllowGrayedByClick { get { return GetBoolProperty("AllowGrayedByClick", true); } set { SetBoolProperty("AllowGrayedByClick", true, value); } }
		public object ValueChecked { get { return GetObjectProperty("ValueChecked", true); } set { SetObjectProperty("ValueChecked", true, value); } }
		public object ValueUnchecked { get { return GetObjectProperty("ValueUnchecked", false); } set { SetObjectProperty("ValueUnchecked", false, value); } }
		public object ValueGrayed { get { return GetObjectProperty("ValueGrayed", null); } set { SetObjectProperty("ValueGrayed", null, value); } }
		/// <summary>The check state a value stands for.</summary>
		public CheckState GetCheckState(object value) {
			if(Equals(value, ValueChecked) || (value != null && ValueChecked != null && Convert.ToString(value, CultureInfo.InvariantCulture) == Convert.ToString(ValueChecked, CultureInfo.InvariantCulture))) return CheckState.Checked;
			if(AllowGrayed && (value == null || value is DBNull || Equals(value, ValueGrayed))) return CheckState.Indeterminate;
			return CheckState.Unchecked;
		}
	}
	public partial class RadioButtonProperties {
		readonly EditorDecorationStyle radioButtonStyle = new EditorDecorationStyle(), radioButtonFocusedStyle = new EditorDecorationStyle();
		public RadioButtonProperties() { }
		public RadioButtonProperties(IPropertiesOwner owner) : base(owner) { }
		public EditorDecorationStyle RadioButtonStyle { get { return radioButtonStyle; } }
		public EditorDecorationStyle RadioButtonFocusedStyle { get { return radioButtonFocusedStyle; } }
		public bool UseDisplayImages { get { return GetBoolProperty("UseDisplayImages", true); } set { SetBoolProperty("UseDisplayImages", true, value); } }
	}

	/// <summary>An item of a list editor: its selection, its place among the visible items and its data fields.</summary>
	public partial class ListEditItem {
		/// <summary>The template that draws the item's text (none: the text itself).</summary>
		public ITemplate TextTemplate { get; set; }
		public bool Selected { get { return GetBoolProperty("Selected", false); } set { SetBoolProperty("Selected", false, value); } }
		/// <summary>The item's place among its collection's items (-1 outside one).</summary>
		public int GetVisibleIndex() { return Index; }
		readonly Dictionary<string, object> fieldValues = new Dictionary<string, object>();
		/// <summary>A data field's value of the item (the text and value fields, else one set by data binding).</summary>
		public object GetFieldValue(string fieldName) {
			object value;
			if(fieldName != null && fieldValues.TryGetValue(fieldName, out value)) return value;
			if(fieldName == "Text") return Text;
			if(fieldName == "Value") return Value;
			return null;
		}
		public void SetFieldValue(string fieldName, object value) { fieldValues[fieldName] = value; }
	}
}

namespace DevExpress.Web {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.Globalization;
	using System.Linq;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Utils;
	using DevExpress.Web.Internal;

	/// <summary>When a text editor shows its null text: only while unfocused, or also while focused.</summary>
	public enum NullTextDisplayMode { Unfocused, UnfocusedAndFocused }

	public partial class ASPxWebControlBase {
		/// <summary>Whether the control is on a designer's surface.</summary>
		public new bool DesignMode { get { return base.DesignMode; } }
		/// <summary>The browser the current request came from (an empty description outside a request).</summary>
		public static RequestBrowserInfo Browser {
			get { return new RequestBrowserInfo(System.Web.HttpContext.Current == null ? null : System.Web.HttpContext.Current.Request.UserAgent); }
		}
	}
	/// <summary>What a request's user agent tells about the browser.</summary>
	public class RequestBrowserInfo {
		public RequestBrowserInfo(string userAgent) {
			UserAgent = userAgent ?? string.Empty;
			Platform = new RequestBrowserPlatform(UserAgent);
		}
		public string UserAgent { get; private set; }
		/// <summary>Safari (and not Chrome, whose user agent names Safari too).</summary>
		public bool IsSafari { get { return UserAgent.Contains("Safari") && !UserAgent.Contains("Chrome") && !UserAgent.Contains("Android"); } }
		public RequestBrowserPlatform Platform { get; private set; }
	}
	public class RequestBrowserPlatform {
		public RequestBrowserPlatform(string userAgent) {
			userAgent = userAgent ?? string.Empty;
			IsMacOSMobile = userAgent.Contains("iPhone") || userAgent.Contains("iPad") || userAgent.Contains("iPod");
		}
		public bool IsMacOSMobile { get; private set; }
	}

	public partial class ASPxWebControl {
		/// <summary>Whether the control renders for screen readers (its AccessibilityCompliant setting).</summary>
		public bool IsAccessibilityCompliantRender() { return ((ISkinOwner)this).IsAccessibilityCompliant(); }
	}
	public partial class ASPxEditBase {
		/// <summary>The editor's caption, kept in its properties.</summary>
		public string Caption { get { return Properties != null ? Properties.Caption : string.Empty; } set { if(Properties != null) Properties.Caption = value; } }
	}

	/// <summary>An editor that picks from a list of items; its items and data fields live in its properties.</summary>
	public partial class ASPxListEdit {
		protected override EditPropertiesBase CreateProperties() { return new ListEditProperties(this); }
		protected ListEditProperties ListEditProperties { get { return (ListEditProperties)Properties; } }
		public string TextField { get { return ListEditProperties.TextField; } set { ListEditProperties.TextField = value; } }
		public string ValueField { get { return ListEditProperties.ValueField; } set { ListEditProperties.ValueField = value; } }
		public string ImageUrlField { get { return ListEditProperties.ImageUrlField; } set { ListEditProperties.ImageUrlField = value; } }
		public ImageProperties ItemImage { get { return ListEditProperties.ItemImage; } }
		public DefaultBoolean EnableSynchronization { get { return ListEditProperties.EnableSynchronization; } set { ListEditProperties.EnableSynchronization = value; } }
		public DataSecurityMode DataSecurityMode { get { return ListEditProperties.DataSecurityMode; } set { ListEditProperties.DataSecurityMode = value; } }
		public bool ClientEnabled { get { return GetBoolProperty("ClientEnabled", true); } set { SetBoolProperty("ClientEnabled", true, value); } }
		/// <summary>Whether the list's client object is created with its full API.</summary>
		public bool EnableClientSideAPI { get { return GetBoolProperty("EnableClientSideAPI", false); } set { SetBoolProperty("EnableClientSideAPI", false, value); } }
		/// <summary>Client scripts are written at run time, not on a designer's surface.</summary>
		protected bool IsScriptEnabled() { return !DesignMode; }
		public int SelectedIndex {
			get { ListEditItem item = SelectedItem; return item != null ? item.Index : -1; }
			set { Value = value >= 0 && value < Items.Count ? Items[value].Value : null; }
		}
		/// <summary>The caption as drawn: the text with a colon when the caption settings ask for one.</summary>
		public string GetActualCaption() {
			string caption = Caption;
			if(string.IsNullOrEmpty(caption) || !Properties.CaptionSettingsInternal.ShowColonInternal || caption.EndsWith(":")) return caption;
			return caption + ":";
		}
	}

	/// <summary>A list of check boxes or radio buttons laid out in columns.</summary>
	public partial class ASPxCheckListBase {
		readonly EditorDecorationStyle radioButtonStyle = new EditorDecorationStyle(), radioButtonFocusedStyle = new EditorDecorationStyle();
		InternalCheckBoxImageProperties checkedImage, uncheckedImage;
		public ASPxWebControl ParentSkinOwner { get; set; }
		public int RepeatColumns { get { return GetIntProperty("RepeatColumns", 0); } set { SetIntProperty("RepeatColumns", 0, value); } }
		public RepeatDirection RepeatDirection { get { return (RepeatDirection)GetEnumProperty("RepeatDirection", RepeatDirection.Vertical); } set { SetObjectProperty("RepeatDirection", RepeatDirection.Vertical, value); } }
		public RepeatLayout RepeatLayout { get { return (RepeatLayout)GetEnumProperty("RepeatLayout", RepeatLayout.Table); } set { SetObjectProperty("RepeatLayout", RepeatLayout.Table, value); } }
		public Unit ItemSpacing { get { return (Unit)GetObjectProperty("ItemSpacing", Unit.Empty); } set { SetObjectProperty("ItemSpacing", Unit.Empty, value); } }
		public Unit TextSpacing { get { return (Unit)GetObjectProperty("TextSpacing", Unit.Empty); } set { SetObjectProperty("TextSpacing", Unit.Empty, value); } }
		public TextAlign TextAlign { get { return (TextAlign)GetEnumProperty("TextAlign", TextAlign.Right); } set { SetObjectProperty("TextAlign", TextAlign.Right, value); } }
		public bool TextWrap { get { return GetBoolProperty("TextWrap", true); } set { SetBoolProperty("TextWrap", true, value); } }
		public EditorDecorationStyle RadioButtonStyle { get { return radioButtonStyle; } }
		public EditorDecorationStyle RadioButtonFocusedStyle { get { return radioButtonFocusedStyle; } }
		public InternalCheckBoxImageProperties CheckedImage { get { return checkedImage ?? (checkedImage = new InternalCheckBoxImageProperties()); } }
		public InternalCheckBoxImageProperties UncheckedImage { get { return uncheckedImage ?? (uncheckedImage = new InternalCheckBoxImageProperties()); } }
		/// <summary>The items to lay out, in order.</summary>
		protected List<ListEditItem> GetItemsList() { return Items.ToList(); }
		/// <summary>The control that draws one item (a derived list makes its check box or radio button).</summary>
		protected internal virtual Control CreateItemControl(int index, ListEditItem item) {
			ASPxCheckBox checkBox = new ASPxCheckBox { ID = "RB" + index.ToString(CultureInfo.InvariantCulture), Text = item.Text };
			checkBox.Checked = Equals(item.Value, Value);
			return checkBox;
		}
	}
	public partial class ASPxRadioButtonList {
		protected override EditPropertiesBase CreateProperties() { return new RadioButtonListProperties(this); }
		/// <summary>The list is drawn by the items control GetCreateControl makes.</summary>
		protected override void CreateControlHierarchy() {
			Control itemsControl = GetCreateControl();
			if(itemsControl != null) Controls.Add(itemsControl);
		}
		protected internal override Control CreateItemControl(int index, ListEditItem item) {
			ASPxCheckBox control = CreateItemControlCore(index, item);
			if(control == null) return base.CreateItemControl(index, item);
			control.Text = item.Text;
			control.Checked = Equals(item.Value, Value);
			return control;
		}
	}

	/// <summary>A list box: its rows and columns, selection, filtering and check column; it may be the list of a combo box.</summary>
	public partial class ASPxListBox {
		SettingsLoadingPanel settingsLoadingPanel;
		ListBoxRenderHelper renderHelper;
		readonly AppearanceStyle filterStyle = new AppearanceStyle(), filterEditorStyle = new AppearanceStyle(), selectAllStyle = new AppearanceStyle();
		readonly LoadingPanelStyle loadingPanelStyle = new LoadingPanelStyle();
		readonly ImageProperties loadingPanelImage = new ImageProperties();
		readonly ButtonImageProperties filterImage = new ButtonImageProperties(), hideFilterImage = new ButtonImageProperties(), hideFilterRtlImage = new ButtonImageProperties();
		readonly EditorDecorationStyle checkBoxStyle = new EditorDecorationStyle(), checkBoxFocusedStyle = new EditorDecorationStyle();
		InternalCheckBoxImageProperties checkBoxGrayedImage;
		public ASPxListBox() { }
		/// <summary>A list box that shows the list of another control (a combo box), with that control's list settings.</summary>
		public ASPxListBox(ASPxWebControl ownerControl, ListBoxProperties properties) {
			OwnerControl = ownerControl;
			if(properties != null) base.Properties = properties;
		}
		/// <summary>The control whose list this is (none for a stand-alone list box).</summary>
		public ASPxWebControl OwnerControl { get; private set; }
		protected override EditPropertiesBase CreateProperties() { return CreatePropertiesCore(); }
		public new ListBoxProperties Properties { get { return (ListBoxProperties)base.Properties; } }
		public int Rows { get { return Properties.Rows; } set { Properties.Rows = value; } }
		public ListBoxColumnCollection Columns { get { return Properties.Columns; } }
		public ListBoxItemStyle ItemStyle { get { return Properties.ItemStyle; } }
		public ListEditSelectionMode SelectionMode { get { return Properties.SelectionMode; } set { Properties.SelectionMode = value; } }
		public ListBoxFilteringSettings FilteringSettings { get { return Properties.FilteringSettings; } }
		public string SelectAllText { get { return Properties.SelectAllText; } set { Properties.SelectAllText = value; } }
		public bool EnableSelectAll { get { return Properties.EnableSelectAll; } set { Properties.EnableSelectAll = value; } }
		public InternalCheckBoxImageProperties CheckBoxCheckedImage { get { return Properties.CheckBoxChecked; } }
		public InternalCheckBoxImageProperties CheckBoxUncheckedImage { get { return Properties.CheckBoxUnchecked; } }
		public InternalCheckBoxImageProperties CheckBoxGrayedImage { get { return checkBoxGrayedImage ?? (checkBoxGrayedImage = new InternalCheckBoxImageProperties()); } }
		public EditorDecorationStyle CheckBoxStyle { get { return checkBoxStyle; } }
		public EditorDecorationStyle CheckBoxFocusedStyle { get { return checkBoxFocusedStyle; } }
		public AppearanceStyle FilterStyle { get { return filterStyle; } }
		public AppearanceStyle FilterEditorStyle { get { return filterEditorStyle; } }
		public AppearanceStyle SelectAllStyle { get { return selectAllStyle; } }
		public LoadingPanelStyle LoadingPanelStyle { get { return loadingPanelStyle; } }
		public ImageProperties LoadingPanelImage { get { return loadingPanelImage; } }
		public ButtonImageProperties FilterImage { get { return filterImage; } }
		public ButtonImageProperties HideFilterImage { get { return hideFilterImage; } }
		public ButtonImageProperties HideFilterRtlImage { get { return hideFilterRtlImage; } }
		public bool NativeCheckBoxes { get { return GetBoolProperty("NativeCheckBoxes", false); } set { SetBoolProperty("NativeCheckBoxes", false, value); } }
		public bool EnableCallbackMode { get { return GetBoolProperty("EnableCallbackMode", false); } set { SetBoolProperty("EnableCallbackMode", false, value); } }
		public int CallbackPageSize { get { return GetIntProperty("CallbackPageSize", 100); } set { SetIntProperty("CallbackPageSize", 100, value); } }
		public SettingsLoadingPanel SettingsLoadingPanel { get { return settingsLoadingPanel ?? (settingsLoadingPanel = new SettingsLoadingPanel(this)); } }
		/// <summary>The selected items' indices (several with multiple selection or a check column).</summary>
		public List<int> SelectedIndices { get { return Items.Where(i => i.Selected || (SelectionMode == ListEditSelectionMode.Single && Equals(i.Value, Value) && Value != null)).Select(i => i.Index).ToList(); } }
		public List<ListEditItem> SelectedItems { get { return SelectedIndices.Select(i => Items[i]).ToList(); } }
		/// <summary>The list box draws a check box for each item.</summary>
		public bool IsCheckColumnExists { get { return SelectionMode == ListEditSelectionMode.CheckColumn; } }
		/// <summary>The list box is the drop-down list of a combo box.</summary>
		public bool IsComboBoxList { get { return OwnerControl is ASPxComboBox; } }
		public bool IsSelectAllEnabled() { return IsCheckColumnExists && Properties.EnableSelectAll; }
		public bool IsFilteringControlRequired() { return FilteringSettings.ShowSearchUI && string.IsNullOrEmpty(FilteringSettings.CustomEditorID); }
		/// <summary>Items are rendered a page at a time on the client only in callback mode.</summary>
		public bool IsItemsVirtualRenderingEnabled() { return false; }
		protected internal override bool IsCallBacksEnabled() { return EnableCallbackMode; }
		protected virtual bool HasLoadingPanel() { return IsCallBacksEnabled(); }
		protected virtual bool HasLoadingDiv() { return HasLoadingPanel() && SettingsLoadingPanel.Enabled; }
		public ListBoxRenderHelper RenderHelper { get { return renderHelper ?? (renderHelper = new ListBoxRenderHelper(this)); } }
		static readonly object EventItemTextCellPrepared = new object(), EventItemRowPrepared = new object();
		public event EventHandler<ListBoxItemTextCellPreparedEventArgs> ItemTextCellPrepared { add { Events.AddHandler(EventItemTextCellPrepared, value); } remove { Events.RemoveHandler(EventItemTextCellPrepared, value); } }
		public event EventHandler<ListBoxItemRowPreparedEventArgs> ItemRowPrepared { add { Events.AddHandler(EventItemRowPrepared, value); } remove { Events.RemoveHandler(EventItemRowPrepared, value); } }
		protected internal bool IsItemTextCellPreparedAssigned { get { return Events[EventItemTextCellPrepared] != null; } }
		protected internal bool IsItemRowPreparedAssigned { get { return Events[EventItemRowPrepared] != null; } }
	}
	/// <summary>What a list box's rendering needs to know of its items.</summary>
	public class ListBoxRenderHelper {
		public ListBoxRenderHelper(ASPxListBox listBox) { ListBox = listBox; }
		protected ASPxListBox ListBox { get; private set; }
		/// <summary>Some item shows an image (its own url, the image field or the item image).</summary>
		public bool ImageColumnExists {
			get { return !string.IsNullOrEmpty(ListBox.ImageUrlField) || !ListBox.ItemImage.IsEmpty || ListBox.Items.Any(i => !string.IsNullOrEmpty(i.ImageUrl)); }
		}
	}

	/// <summary>A combo box: a text input with a drop-down list box of its items.</summary>
	public partial class ASPxComboBox {
		SettingsLoadingPanel settingsLoadingPanel;
		readonly LoadingPanelStyle loadingPanelStyle = new LoadingPanelStyle();
		readonly ImageProperties loadingPanelImage = new ImageProperties();
		protected override EditPropertiesBase CreateProperties() { return new ComboBoxProperties(this); }
		protected ComboBoxProperties ComboBoxProperties { get { return (ComboBoxProperties)Properties; } }
		public ListEditItemCollection Items { get { return ComboBoxProperties.Items; } }
		public ListEditItem SelectedItem { get { return Items.FindByValue(Value); } set { Value = value != null ? value.Value : null; } }
		public int SelectedIndex {
			get { ListEditItem item = SelectedItem; return item != null ? item.Index : -1; }
			set { Value = value >= 0 && value < Items.Count ? Items[value].Value : null; }
		}
		public ListBoxColumnCollection Columns { get { return ComboBoxProperties.Columns; } }
		public string TextField { get { return ComboBoxProperties.TextField; } set { ComboBoxProperties.TextField = value; } }
		public string ValueField { get { return ComboBoxProperties.ValueField; } set { ComboBoxProperties.ValueField = value; } }
		public string ImageUrlField { get { return ComboBoxProperties.ImageUrlField; } set { ComboBoxProperties.ImageUrlField = value; } }
		public string TextFormatString { get { return ComboBoxProperties.TextFormatString; } set { ComboBoxProperties.TextFormatString = value; } }
		public DataSecurityMode DataSecurityMode { get { return ComboBoxProperties.DataSecurityMode; } set { ComboBoxProperties.DataSecurityMode = value; } }
		public DropDownStyle DropDownStyle { get { return ComboBoxProperties.DropDownStyle; } set { ComboBoxProperties.DropDownStyle = value; } }
		public DefaultBoolean EnableSynchronization { get { return ComboBoxProperties.EnableSynchronization; } set { ComboBoxProperties.EnableSynchronization = value; } }
		public IncrementalFilteringMode IncrementalFilteringMode { get { return ComboBoxProperties.IncrementalFilteringMode; } set { ComboBoxProperties.IncrementalFilteringMode = value; } }
		public ListBoxItemStyle ItemStyle { get { return ComboBoxProperties.ItemStyle; } }
		public AppearanceStyleBase ListBoxStyle { get { return ComboBoxProperties.ListBoxStyle; } }
		public ImageProperties ItemImage { get { return ComboBoxProperties.ItemImage; } }
		public bool ShowImageInEditBox { get { return ComboBoxProperties.ShowImageInEditBox; } set { ComboBoxProperties.ShowImageInEditBox = value; } }
		public Unit DropDownHeight { get { return ComboBoxProperties.DropDownHeight; } set { ComboBoxProperties.DropDownHeight = value; } }
		public Unit DropDownWidth { get { return ComboBoxProperties.DropDownWidth; } set { ComboBoxProperties.DropDownWidth = value; } }
		public LoadingPanelStyle LoadingPanelStyle { get { return loadingPanelStyle; } }
		public ImageProperties LoadingPanelImage { get { return loadingPanelImage; } }
		public bool ClientEnabled { get { return GetBoolProperty("ClientEnabled", true); } set { SetBoolProperty("ClientEnabled", true, value); } }
		public SettingsLoadingPanel SettingsLoadingPanel { get { return settingsLoadingPanel ?? (settingsLoadingPanel = new SettingsLoadingPanel(this)); } }
		public bool EnableCallbackMode { get { return GetBoolProperty("EnableCallbackMode", false); } set { SetBoolProperty("EnableCallbackMode", false, value); } }
		protected virtual bool HasLoadingPanel() { return EnableCallbackMode; }
		protected virtual bool HasLoadingDiv() { return HasLoadingPanel() && SettingsLoadingPanel.Enabled; }
		/// <summary>The drop-down list box, made by CreateListBoxControlCore and given the combo box's list settings.</summary>
		protected internal ASPxListBox CreateListBox() {
			ASPxListBox listBox = CreateListBoxControlCore();
			listBox.ID = "DDD_L";
			ListBox = listBox;
			return listBox;
		}
		/// <summary>Sets the drop-down list up for this combo box: the selected value and the enabled state.</summary>
		protected internal void PrepareListBox(ASPxListBox listBox) {
			if(listBox == null) return;
			listBox.Value = Value;
			listBox.Enabled = Enabled;
			listBox.ClientEnabled = ClientEnabled;
			listBox.Width = Unit.Percentage(100);
		}
		static readonly object EventItemTextCellPrepared = new object(), EventItemRowPrepared = new object();
		public event EventHandler<ListBoxItemTextCellPreparedEventArgs> ItemTextCellPrepared { add { Events.AddHandler(EventItemTextCellPrepared, value); } remove { Events.RemoveHandler(EventItemTextCellPrepared, value); } }
		public event EventHandler<ListBoxItemRowPreparedEventArgs> ItemRowPrepared { add { Events.AddHandler(EventItemRowPrepared, value); } remove { Events.RemoveHandler(EventItemRowPrepared, value); } }
	}
	public partial class ComboBoxProperties {
		protected internal virtual DropDownStyle DropDownStyleInternal { get { return GetObjectProperty("DropDownStyle", DropDownStyle.DropDownList); } set { SetObjectProperty("DropDownStyle", DropDownStyle.DropDownList, value); } }
	}

	/// <summary>A token box: the combo box whose value is a list of tokens.</summary>
	public partial class ASPxTokenBox {
		protected override EditPropertiesBase CreateProperties() { return new TokenBoxProperties(this); }
		protected TokenBoxProperties TokenBoxProperties { get { return (TokenBoxProperties)Properties; } }
		public TokenCollection Tokens { get { return TokenBoxProperties.Tokens; } set { TokenBoxProperties.Tokens = value; } }
		public bool AllowCustomTokens { get { return TokenBoxProperties.AllowCustomTokens; } set { TokenBoxProperties.AllowCustomTokens = value; } }
		public bool CaseSensitiveTokens { get { return TokenBoxProperties.CaseSensitiveTokens; } set { TokenBoxProperties.CaseSensitiveTokens = value; } }
		public new TokenBoxClientSideEvents ClientSideEvents { get { return (TokenBoxClientSideEvents)Properties.ClientSideEvents; } }
		public ExtendedStyleBase TokenStyle { get { return TokenBoxProperties.TokenStyle; } }
		public ExtendedStyleBase TokenHoverStyle { get { return TokenBoxProperties.TokenHoverStyle; } }
		public ExtendedStyleBase TokenTextStyle { get { return TokenBoxProperties.TokenTextStyle; } }
		public ExtendedStyleBase TokenBoxInputStyle { get { return TokenBoxProperties.TokenBoxInputStyle; } }
		public ExtendedStyleBase TokenRemoveButtonStyle { get { return TokenBoxProperties.TokenRemoveButtonStyle; } }
		public ExtendedStyleBase TokenRemoveButtonHoverStyle { get { return TokenBoxProperties.TokenRemoveButtonHoverStyle; } }
		public event EventHandler TokensChanged { add { Events.AddHandler(TokenBoxProperties.EventTokensChanged, value); } remove { Events.RemoveHandler(TokenBoxProperties.EventTokensChanged, value); } }
		public event TokenBoxCustomTokensAddedEventHandler CustomTokensAdded { add { Events.AddHandler(TokenBoxProperties.EventCustomTokensAdded, value); } remove { Events.RemoveHandler(TokenBoxProperties.EventCustomTokensAdded, value); } }
		/// <summary>The tokens the value holds: the value text split at the separators.</summary>
		public override object Value {
			get { return Tokens.Count == 0 ? null : string.Join(",", Tokens); }
			set { Tokens.Assign(value == null ? new string[0] : Convert.ToString(value, CultureInfo.InvariantCulture).Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries).Select(t => t.Trim())); }
		}
	}

	/// <summary>What a read-only cell control is made for: the value and the control whose skin it follows.</summary>
	public partial class CreateDisplayControlArgs {
		public CreateDisplayControlArgs() { }
		public CreateDisplayControlArgs(object editValue, ISkinOwner skinOwner) { EditValue = editValue; SkinOwner = skinOwner; }
		public object EditValue { get; set; }
		public ISkinOwner SkinOwner { get; set; }
	}

	/// <summary>Turns a list box's items into what its client object reads.</summary>
	public partial class ListBoxItemsSerializingHelper {
		public ListBoxItemsSerializingHelper(ListBoxProperties properties) { Properties = properties; }
		protected ListBoxProperties Properties { get; private set; }
		/// <summary>The control that item templates are instantiated under: the list box itself.</summary>
		protected Control GetTemplateContainerRequiredParent() { return Properties != null ? Properties.Owner as Control : null; }
	}

	/// <summary>A check box: its text, layout and the value states it toggles between.</summary>
	public partial class ASPxCheckBox {
		protected override EditPropertiesBase CreateProperties() { return new CheckBoxProperties(this); }
		protected CheckBoxProperties CheckBoxProperties { get { return (CheckBoxProperties)Properties; } }
		public string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
		public RepeatLayout Layout { get { return (RepeatLayout)GetEnumProperty("Layout", RepeatLayout.Table); } set { SetObjectProperty("Layout", RepeatLayout.Table, value); } }
		public TextAlign TextAlign { get { return (TextAlign)GetEnumProperty("TextAlign", TextAlign.Right); } set { SetObjectProperty("TextAlign", TextAlign.Right, value); } }
		public Unit TextSpacing { get { return (Unit)GetObjectProperty("TextSpacing", Unit.Empty); } set { SetObjectProperty("TextSpacing", Unit.Empty, value); } }
		public DefaultBoolean Wrap { get { return (DefaultBoolean)GetObjectProperty("Wrap", DefaultBoolean.Default); } set { SetObjectProperty("Wrap", DefaultBoolean.Default, value); } }
		public ToggleSwitchDisplayMode ToggleSwitchDisplayMode { get { return CheckBoxProperties.ToggleSwitchDisplayMode; } set { CheckBoxProperties.ToggleSwitchDisplayMode = value; } }
		public bool AllowGrayed { get { return CheckBoxProperties.AllowGrayed; } set { CheckBoxProperties.AllowGrayed = value; } }
		public bool AllowGrayedByClick { get { return CheckBoxProperties.AllowGrayedByClick; } set { CheckBoxProperties.AllowGrayedByClick = value; } }
		public ASPxWebControl ParentSkinOwner { get; set; }
		/// <summary>Set when the check box draws an item of a check box or radio button list.</summary>
		protected internal bool UsingInsideList { get; set; }
		/// <summary>The check state of the value.</summary>
		public CheckState CheckState {
			get { return CheckBoxProperties.GetCheckState(Value); }
			set { Value = value == CheckState.Checked ? CheckBoxProperties.ValueChecked : value == CheckState.Unchecked ? CheckBoxProperties.ValueUnchecked : CheckBoxProperties.ValueGrayed; }
		}
		public bool Checked { get { return CheckState == CheckState.Checked; } set { CheckState = value ? CheckState.Checked : CheckState.Unchecked; } }
		public string GetText() { return Text; }
		/// <summary>The type attribute of the check box's input.</summary>
		protected internal virtual string GetInputType() { return "checkbox"; }
	}
	public partial class ASPxRadioButton {
		protected override EditPropertiesBase CreateProperties() { return new RadioButtonProperties(this); }
		/// <summary>The radio buttons of one group exclude each other.</summary>
		public string GroupName { get { return GetStringProperty("GroupName", string.Empty); } set { SetStringProperty("GroupName", string.Empty, value); } }
		public EditorDecorationStyle RadioButtonStyle { get { return ((RadioButtonProperties)Properties).RadioButtonStyle; } }
		public EditorDecorationStyle RadioButtonFocusedStyle { get { return ((RadioButtonProperties)Properties).RadioButtonFocusedStyle; } }
		protected internal override string GetInputType() { return "radio"; }
	}
}

namespace DevExpress.Web.Internal {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.Globalization;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;

	/// <summary>Lays a list of items out in columns: one control per item, kept by index.</summary>
	public partial class ItemsControl<T> : ASPxInternalWebControl {
		public ItemsControl(List<T> items, int repeatColumns, RepeatDirection repeatDirection, RepeatLayout repeatLayout) {
			Items = items ?? new List<T>();
			RepeatColumns = Math.Max(0, repeatColumns);
			RepeatDirection = repeatDirection;
			RepeatLayout = repeatLayout;
		}
		protected List<T> Items { get; private set; }
		protected int RepeatColumns { get; private set; }
		protected RepeatDirection RepeatDirection { get; private set; }
		protected RepeatLayout RepeatLayout { get; private set; }
		protected Dictionary<int, Control> ItemControls { get; set; }
	}

	/// <summary>Shows a check box value read-only in a cell: the check state of the value.</summary>
	public partial class CheckEditDisplayControl {
		public CheckEditDisplayControl(CheckBoxProperties properties, CreateDisplayControlArgs args) {
			Properties = properties;
			Args = args;
			CheckState = properties != null ? properties.GetCheckState(args != null ? args.EditValue : null) : CheckState.Unchecked;
		}
		protected CheckBoxProperties Properties { get; private set; }
		protected CreateDisplayControlArgs Args { get; private set; }
		/// <summary>The control whose skin the cell follows (the grid that shows it).</summary>
		protected ISkinOwner SkinOwner { get { return Args != null ? Args.SkinOwner : null; } }
	}

	/// <summary>The container an item template is instantiated in: the item is its data item.</summary>
	public class ListEditItemTemplateContainer : TemplateContainerBase {
		public ListEditItemTemplateContainer(ListEditItem item) : base(item != null ? item.Index : -1, item) { Item = item; }
		public ListEditItem Item { get; private set; }
		public string Text { get { return Item != null ? Item.Text : string.Empty; } }
		public object Value { get { return Item != null ? Item.Value : null; } }
	}

	/// <summary>Helpers that list editors render with.</summary>
	public static class ListEditRenderUtils {
		/// <summary>An item's text as markup: an empty text becomes a non-breaking space so the row keeps its height.</summary>
		public static string ProtectItemText(string text) { return string.IsNullOrEmpty(text) ? "&nbsp;" : text; }
		/// <summary>A column value as item text: empty for no value; inside a combo box's list the text is protected as above.</summary>
		public static string PrepareItemText(object value, bool protectEmpty) {
			string text = value == null || value is DBNull ? string.Empty : Convert.ToString(value, CultureInfo.CurrentCulture);
			return protectEmpty ? ProtectItemText(text) : text;
		}
		/// <summary>The hidden input that carries a list's value to the server.</summary>
		public static WebControl CreateValueCarryingHiddenField(ASPxListEdit listEdit) {
			WebControl input = new WebControl(HtmlTextWriterTag.Input);
			input.Attributes["type"] = "hidden";
			if(listEdit != null) {
				input.ID = "VI";
				input.Attributes["name"] = listEdit.UniqueID + "$VI";
				input.Attributes["value"] = CommonUtils.ValueToString(listEdit.Value);
			}
			return input;
		}
	}

	/// <summary>Names of data fields that editors read.</summary>
	public static class EditDataHelper {
		/// <summary>The image field to use: the one set, else the default name.</summary>
		public static string GetActualImageUrlFieldName(string imageUrlField, string defaultName) {
			return string.IsNullOrEmpty(imageUrlField) ? defaultName : imageUrlField;
		}
	}

	public static partial class CommonUtils {
		/// <summary>Throws when value is less than minValue (the names say which settings disagree).</summary>
		public static void CheckGreaterOrEqual(int value, int minValue, string valueName, string minValueName) {
			if(value < minValue) throw new ArgumentOutOfRangeException(valueName, string.Format(CultureInfo.InvariantCulture, "{0} must be greater than or equal to {1}.", valueName, minValueName));
		}
	}
	public static partial class RenderUtils {
		/// <summary>Makes the control an input of the given type, with a name and value when given.</summary>
		public static void PrepareInput(WebControl input, string type, string name, string value) {
			if(input == null) return;
			if(!string.IsNullOrEmpty(type)) input.Attributes["type"] = type;
			if(!string.IsNullOrEmpty(name)) input.Attributes["name"] = name;
			if(!string.IsNullOrEmpty(value)) input.Attributes["value"] = value;
		}
	}
	public static partial class AccessibilityUtils {
		/// <summary>The ARIA attributes of an element that stands for a check box in the given state.</summary>
		public static Dictionary<string, string> CreateCheckBoxAttributes(string role, CheckState state) {
			return new Dictionary<string, string> {
				{ "role", role },
				{ "aria-checked", state == CheckState.Checked ? "true" : state == CheckState.Indeterminate ? "mixed" : "false" }
			};
		}
	}
}
