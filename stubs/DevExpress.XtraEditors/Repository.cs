// Stand-in for DevExpress.XtraEditors.Repository: the Properties objects of the editors (settings the editors read back).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Mask;

namespace DevExpress.XtraEditors.Mask
{
    /// <summary>The input mask of a text editor.</summary>
    public partial class MaskProperties
    {
        public event EventHandler Changed;
        private string editMask = "";
        private MaskType maskType = MaskType.None;
        public string EditMask { get => editMask; set { editMask = value ?? ""; Changed?.Invoke(this, EventArgs.Empty); } }
        public MaskType MaskType { get => maskType; set { maskType = value; Changed?.Invoke(this, EventArgs.Empty); } }
        public bool UseMaskAsDisplayFormat { get; set; }
        public bool SaveLiteral { get; set; } = true;
        public bool ShowPlaceHolders { get; set; } = true;
        public char PlaceHolder { get; set; } = '_';
        public AutoCompleteType AutoComplete { get; set; }
        public System.Globalization.CultureInfo Culture { get; set; }
        public void Assign(MaskProperties m) { editMask = m.editMask; maskType = m.maskType; UseMaskAsDisplayFormat = m.UseMaskAsDisplayFormat; SaveLiteral = m.SaveLiteral; ShowPlaceHolders = m.ShowPlaceHolders; PlaceHolder = m.PlaceHolder; AutoComplete = m.AutoComplete; }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public enum ExportMode { Default, Value, DisplayText }
    public enum TimeEditStyle { SpinButtons, TouchUI }

    /// <summary>The settings of an editor; shared by an editor and by grid columns that edit with it.</summary>
    public partial class RepositoryItem : Component, ISupportInitialize
    {
        private bool readOnly;
        private BorderStyles borderStyle;
        public RepositoryItem() { }

        /// <summary>Raised when a setting that the editor shows changes.</summary>
        public event EventHandler PropertiesChanged;
        protected internal void OnPropertiesChanged() { PropertiesChanged?.Invoke(this, EventArgs.Empty); }

        public event EventHandler EditValueChanged;
        public event EventHandler Click;
        public event KeyEventHandler KeyDown;
        public event KeyPressEventHandler KeyPress;
        public event EventHandler Enter;
        public event EventHandler Leave;

        internal void RaiseEditValueChanged(object sender, EventArgs e) { EditValueChanged?.Invoke(sender, e); }
        internal void RaiseClick(object sender, EventArgs e) { Click?.Invoke(sender, e); }
        internal void RaiseKeyDown(object sender, KeyEventArgs e) { KeyDown?.Invoke(sender, e); }
        internal void RaiseKeyPress(object sender, KeyPressEventArgs e) { KeyPress?.Invoke(sender, e); }
        internal void RaiseEnter(object sender, EventArgs e) { Enter?.Invoke(sender, e); }
        internal void RaiseLeave(object sender, EventArgs e) { Leave?.Invoke(sender, e); }

        public string Name { get; set; }
        public object Tag { get; set; }
        public BaseEdit OwnerEdit { get; internal set; }
        public virtual string EditorTypeName => GetType().Name.Replace("RepositoryItem", "");
        public bool ReadOnly { get => readOnly; set { readOnly = value; OnPropertiesChanged(); } }
        public BorderStyles BorderStyle { get => borderStyle; set { borderStyle = value; OnPropertiesChanged(); } }
        public bool AutoHeight { get; set; } = true;
        public bool AllowFocused { get; set; } = true;
        public bool UseReadOnlyAppearance { get; set; } = true;
        public bool UseDisabledStatePainter { get; set; } = true;
        public int EditValueChangedDelay { get; set; }
        public ExportMode ExportMode { get; set; }
        public string NullText { get; set; } = "";
        public Padding Padding { get; set; }
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceFocused { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDisabled { get; } = new AppearanceObject();
        public AppearanceObject AppearanceReadOnly { get; } = new AppearanceObject();
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public FormatInfo EditFormat { get; } = new FormatInfo();

        public void BeginInit() { }
        public void EndInit() { OnPropertiesChanged(); }
        /// <summary>
        /// BeginUpdate holds nothing back in this stub. Every setter still raises PropertiesChanged
        /// at once, and EndUpdate raises it one more time. The real RepositoryItem defers change
        /// notifications until the matching EndUpdate.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() { OnPropertiesChanged(); }

        /// <summary>The text an editor of these settings shows for a value.</summary>
        public virtual string GetDisplayText(object editValue)
        {
            if (editValue == null || editValue is DBNull) return NullText ?? "";
            return DisplayFormat.GetDisplayText(editValue);
        }
        public string GetDisplayText(FormatInfo format, object editValue) { return format == null ? GetDisplayText(editValue) : format.GetDisplayText(editValue); }

        /// <summary>A new editor of the kind these settings belong to, holding a copy of them.</summary>
        public virtual BaseEdit CreateEditor()
        {
            string name = GetType().Namespace.Replace(".Repository", "") + "." + EditorTypeName;
            var t = typeof(BaseEdit).Assembly.GetType(name) ?? typeof(TextEdit);
            var e = (BaseEdit)Activator.CreateInstance(t);
            e.Properties.Assign(this);
            return e;
        }

        public virtual void Assign(RepositoryItem item)
        {
            if (item == null) return;
            readOnly = item.readOnly; borderStyle = item.borderStyle; AutoHeight = item.AutoHeight; NullText = item.NullText;
            Appearance.Assign(item.Appearance); AppearanceFocused.Assign(item.AppearanceFocused);
            AppearanceDisabled.Assign(item.AppearanceDisabled); AppearanceReadOnly.Assign(item.AppearanceReadOnly);
            DisplayFormat.Assign(item.DisplayFormat); EditFormat.Assign(item.EditFormat);
            EditValueChanged = item.EditValueChanged;
            OnPropertiesChanged();
        }
    }

    public partial class RepositoryItemTextEdit : RepositoryItem
    {
        private int maxLength;
        private CharacterCasing characterCasing;
        private char passwordChar;
        private bool useSystemPasswordChar;
        public RepositoryItemTextEdit() { Mask.Changed += (s, e) => OnPropertiesChanged(); }
        public int MaxLength { get => maxLength; set { maxLength = value; OnPropertiesChanged(); } }
        public CharacterCasing CharacterCasing { get => characterCasing; set { characterCasing = value; OnPropertiesChanged(); } }
        public char PasswordChar { get => passwordChar; set { passwordChar = value; OnPropertiesChanged(); } }
        public bool UseSystemPasswordChar { get => useSystemPasswordChar; set { useSystemPasswordChar = value; OnPropertiesChanged(); } }
        public MaskProperties Mask { get; } = new MaskProperties();
        public string NullValuePrompt { get; set; }
        public bool NullValuePromptShowForEmptyValue { get; set; }
        public bool ShowNullValuePromptWhenFocused { get; set; }
        public bool ValidateOnEnterKey { get; set; }
        public bool AllowNullInput { get; set; } = true;
        public bool HideSelection { get; set; } = true;
        public HorzAlignment TextAlignment { get; set; }
        public event KeyPressEventHandler Spin;

        public override string GetDisplayText(object editValue)
        {
            if (Mask.UseMaskAsDisplayFormat && !string.IsNullOrEmpty(Mask.EditMask) && editValue is IFormattable f
                && (Mask.MaskType == MaskType.Numeric || Mask.MaskType == MaskType.DateTime))
                return f.ToString(Mask.EditMask, System.Globalization.CultureInfo.CurrentCulture);
            return base.GetDisplayText(editValue);
        }

        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            if (item is RepositoryItemTextEdit t)
            {
                maxLength = t.maxLength; characterCasing = t.characterCasing; passwordChar = t.passwordChar; useSystemPasswordChar = t.useSystemPasswordChar;
                Mask.Assign(t.Mask); NullValuePrompt = t.NullValuePrompt;
            }
        }
    }

    public partial class RepositoryItemButtonEdit : RepositoryItemTextEdit
    {
        private TextEditStyles textEditStyle;
        public RepositoryItemButtonEdit()
        {
            Buttons.CollectionChanged += (s, e) => OnPropertiesChanged();
            AddDefaultButton();
        }
        protected virtual void AddDefaultButton() { Buttons.Add(new EditorButton(ButtonPredefines.Ellipsis)); }
        public EditorButtonCollection Buttons { get; } = new EditorButtonCollection();
        public TextEditStyles TextEditStyle { get => textEditStyle; set { textEditStyle = value; OnPropertiesChanged(); } }
        public BorderStyles ButtonsStyle { get; set; }
        public event ButtonPressedEventHandler ButtonClick;
        internal void RaiseButtonClick(object sender, ButtonPressedEventArgs e) { ButtonClick?.Invoke(sender, e); }
        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            if (item is RepositoryItemButtonEdit b)
            {
                Buttons.Clear(); foreach (EditorButton x in b.Buttons) Buttons.Add(x);
                textEditStyle = b.textEditStyle; ButtonClick = b.ButtonClick;
            }
        }
    }

    public partial class RepositoryItemPopupBase : RepositoryItemButtonEdit
    {
        protected override void AddDefaultButton() { Buttons.Add(new EditorButton(ButtonPredefines.Combo)); }
        public bool PopupSizeable { get; set; } = true;
        public Size PopupFormSize { get; set; }
        public Size PopupFormMinSize { get; set; }
        public ShowDropDown ShowDropDown { get; set; } = ShowDropDown.SingleClick;
        public bool ImmediatePopup { get; set; }
        public PopupWidthMode PopupWidthMode { get; set; }
        public AppearanceObject AppearanceDropDown { get; } = new AppearanceObject();
    }

    public partial class RepositoryItemComboBox : RepositoryItemPopupBase
    {
        public RepositoryItemComboBox() { Items.CollectionChanged += (s, e) => OnPropertiesChanged(); }
        public ComboBoxItemCollection Items { get; } = CreateItems();
        private static ComboBoxItemCollection CreateItems() { return new ComboBoxItemCollection(); }
        public bool AutoComplete { get; set; } = true;
        public bool CaseSensitiveSearch { get; set; }
        public HighlightStyle HighlightedItemStyle { get; set; }
        public int DropDownRows { get; set; } = 7;
        public bool Sorted { get; set; }
        public event EventHandler SelectedIndexChanged;
        public event EventHandler SelectedValueChanged;
        internal void RaiseSelectedIndexChanged(object sender, EventArgs e) { SelectedIndexChanged?.Invoke(sender, e); SelectedValueChanged?.Invoke(sender, e); }
        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            if (item is RepositoryItemComboBox c) { Items.Clear(); foreach (var i in c.Items) Items.Add(i); }
        }
    }

    public partial class RepositoryItemLookUpEditBase : RepositoryItemPopupBase
    {
        private object dataSource;
        private string displayMember = "", valueMember = "";
        public object DataSource { get => dataSource; set { dataSource = value; OnPropertiesChanged(); } }
        public string DisplayMember { get => displayMember; set { displayMember = value ?? ""; OnPropertiesChanged(); } }
        public string ValueMember { get => valueMember; set { valueMember = value ?? ""; OnPropertiesChanged(); } }
        public string KeyMember { get; set; }
        public bool CaseSensitiveSearch { get; set; }

        /// <summary>The rows of the data source.</summary>
        public IList GetRows()
        {
            if (dataSource == null) return new object[0];
            return ListBindingHelper.GetList(dataSource, null) as IList ?? new object[0];
        }

        public int RowCount => GetRows().Count;

        /// <summary>The value of a field of a row (a DataRowView, DataRow or any object with that property).</summary>
        public static object GetFieldValue(object row, string field)
        {
            if (row == null) return null;
            if (string.IsNullOrEmpty(field)) return row;
            if (row is System.Data.DataRowView v) return v.Row.Table.Columns.Contains(field) ? v[field] : null;
            if (row is System.Data.DataRow r) return r.Table.Columns.Contains(field) ? r[field] : null;
            if (row is IDictionary d) return d.Contains(field) ? d[field] : null;
            var p = TypeDescriptor.GetProperties(row).Find(field, true);
            return p?.GetValue(row);
        }

        static bool SameValue(object a, object b)
        {
            if (a == null || a is DBNull) return b == null || b is DBNull;
            if (b == null || b is DBNull) return false;
            if (Equals(a, b)) return true;
            try { if (a is IConvertible && b is IConvertible && !(a is string) && !(b is string)) return Convert.ToDecimal(a) == Convert.ToDecimal(b); } catch { }
            return Convert.ToString(a) == Convert.ToString(b);
        }

        public int GetDataSourceRowIndex(object keyValue) { return GetDataSourceRowIndex(valueMember, keyValue); }
        public int GetDataSourceRowIndex(string fieldName, object value)
        {
            var rows = GetRows();
            for (int i = 0; i < rows.Count; i++) if (SameValue(GetFieldValue(rows[i], fieldName), value)) return i;
            return -1;
        }
        public object GetDataSourceRowByKeyValue(object keyValue) { int i = GetDataSourceRowIndex(keyValue); return i < 0 ? null : GetRows()[i]; }
        public object GetDataSourceRow(int index) { var rows = GetRows(); return index >= 0 && index < rows.Count ? rows[index] : null; }
        public object GetDataSourceValue(string fieldName, int rowIndex) { return GetFieldValue(GetDataSourceRow(rowIndex), fieldName); }
        public object GetKeyValue(int rowIndex) { return GetDataSourceValue(valueMember, rowIndex); }
        public object GetDisplayValueByKeyValue(object keyValue) { return GetFieldValue(GetDataSourceRowByKeyValue(keyValue), displayMember); }
        public object GetKeyValueByDisplayText(string text) { int i = GetDataSourceRowIndex(displayMember, text); return i < 0 ? null : GetKeyValue(i); }

        public override string GetDisplayText(object editValue)
        {
            if (editValue == null || editValue is DBNull) return NullText ?? "";
            int i = GetDataSourceRowIndex(editValue);
            if (i < 0) return NullText ?? "";
            return Convert.ToString(GetDataSourceValue(displayMember, i));
        }

        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            if (item is RepositoryItemLookUpEditBase l) { dataSource = l.dataSource; displayMember = l.displayMember; valueMember = l.valueMember; }
        }
    }

    public partial class RepositoryItemLookUpEdit : RepositoryItemLookUpEditBase
    {
        public RepositoryItemLookUpEdit() { Columns.CollectionChanged += (s, e) => OnPropertiesChanged(); }
        public LookUpColumnInfoCollection Columns { get; } = new LookUpColumnInfoCollection();
        public bool ShowHeader { get; set; } = true;
        public bool ShowFooter { get; set; } = true;
        public BestFitMode BestFitMode { get; set; }
        public SearchMode SearchMode { get; set; }
        public int AutoSearchColumnIndex { get; set; }
        public HeaderClickMode HeaderClickMode { get; set; }
        public int DropDownRows { get; set; } = 7;
        /// <summary>Adds a column for each field of the data source when none is set.</summary>
        public void PopulateColumns()
        {
            Columns.Clear();
            if (DataSource == null) return;
            foreach (PropertyDescriptor p in ListBindingHelper.GetListItemProperties(DataSource)) Columns.Add(new LookUpColumnInfo(p.Name));
        }
        public void ForceInitialize() { if (Columns.Count == 0) PopulateColumns(); }
        /// <summary>
        /// BestFit does nothing in this stub, so the widths of Columns stay as they were set. In
        /// the real lookup editor it sizes the dropdown's columns to fit their content.
        /// </summary>
        public void BestFit() { }
    }

    public partial class RepositoryItemDateEdit : RepositoryItemPopupBase
    {
        public DateTime MinValue { get; set; } = DateTime.MinValue;
        public DateTime MaxValue { get; set; } = DateTime.MinValue;
        public DateTime NullDate { get; set; } = DateTime.MinValue;
        public RepositoryItemTimeEdit CalendarTimeProperties { get; } = new RepositoryItemTimeEdit();
        /// <summary>The date format in force: the display format's, else the mask's, else the short date pattern.</summary>
        public string EffectiveFormat
        {
            get
            {
                if (!string.IsNullOrEmpty(DisplayFormat.FormatString)) return DisplayFormat.FormatString.Replace("{0:", "").Replace("}", "");
                if (!string.IsNullOrEmpty(Mask.EditMask) && (Mask.MaskType == MaskType.DateTime || Mask.MaskType == MaskType.DateTimeAdvancingCaret || Mask.MaskType == MaskType.None)) return Mask.EditMask;
                return "d";
            }
        }
        public override string GetDisplayText(object editValue)
        {
            if (editValue is DateTime d) return d == NullDate && NullDate != DateTime.MinValue ? "" : d.ToString(EffectiveFormat, System.Globalization.CultureInfo.CurrentCulture);
            return base.GetDisplayText(editValue);
        }
    }

    public partial class RepositoryItemTimeEdit : RepositoryItemButtonEdit
    {
        public RepositoryItemTimeEdit() { Buttons.Clear(); Buttons.Add(new EditorButton(ButtonPredefines.SpinUp)); Mask.EditMask = "T"; }
        public TimeEditStyle TimeEditStyle { get; set; }
        public string EffectiveFormat => !string.IsNullOrEmpty(DisplayFormat.FormatString) ? DisplayFormat.FormatString.Replace("{0:", "").Replace("}", "") : (string.IsNullOrEmpty(Mask.EditMask) ? "T" : Mask.EditMask);
        public override string GetDisplayText(object editValue)
        {
            if (editValue is DateTime d) return d.ToString(EffectiveFormat, System.Globalization.CultureInfo.CurrentCulture);
            if (editValue is TimeSpan t) return (DateTime.Today + t).ToString(EffectiveFormat, System.Globalization.CultureInfo.CurrentCulture);
            return base.GetDisplayText(editValue);
        }
    }

    public partial class RepositoryItemTimeSpanEdit : RepositoryItemButtonEdit
    {
        public bool AllowEditDays { get; set; } = true;
        public bool AllowEditSeconds { get; set; } = true;
        public long MaxSeconds { get; set; }
        public TimeSpan MaxValue { get; set; }
        public TimeSpan MinValue { get; set; }
    }

    public partial class RepositoryItemSpinEdit : RepositoryItemButtonEdit
    {
        public RepositoryItemSpinEdit() { Buttons.Clear(); Buttons.Add(new EditorButton(ButtonPredefines.SpinDown)); Buttons.Add(new EditorButton(ButtonPredefines.SpinUp)); }
        public decimal MinValue { get; set; }
        public decimal MaxValue { get; set; }
        public decimal Increment { get; set; } = 1;
        public bool IsFloatValue { get; set; } = true;
        /// <summary>A value kept within MinValue..MaxValue when a range is set.</summary>
        public decimal Clamp(decimal v)
        {
            if (MinValue == 0 && MaxValue == 0) return v;
            return Math.Max(MinValue, Math.Min(MaxValue, v));
        }
    }

    public partial class RepositoryItemMemoEdit : RepositoryItemTextEdit
    {
        public ScrollBars ScrollBars { get; set; } = ScrollBars.Vertical;
        public bool WordWrap { get; set; } = true;
        public bool AcceptsTab { get; set; }
        public bool AcceptsReturn { get; set; } = true;
    }

    public partial class CheckEditImageOptions : ImageOptionsBase
    {
        public Image ImageChecked { get; set; }
    }

    public partial class RepositoryItemCheckEdit : RepositoryItem
    {
        private string caption = "";
        private CheckStyles checkStyle;
        public string Caption { get => caption; set { caption = value ?? ""; OnPropertiesChanged(); } }
        public CheckStyles CheckStyle { get => checkStyle; set { checkStyle = value; OnPropertiesChanged(); } }
        public object ValueChecked { get; set; } = true;
        public object ValueUnchecked { get; set; } = false;
        public object ValueGrayed { get; set; }
        public bool AllowGrayed { get; set; }
        public HorzAlignment GlyphAlignment { get; set; }
        public string DisplayValueChecked { get; set; }
        public string DisplayValueUnchecked { get; set; }
        public bool FullFocusRect { get; set; }
        public CheckEditImageOptions ImageOptions { get; } = new CheckEditImageOptions();
        public event EventHandler CheckedChanged;
        public event EventHandler CheckStateChanged;
        internal void RaiseCheckedChanged(object sender, EventArgs e) { CheckedChanged?.Invoke(sender, e); CheckStateChanged?.Invoke(sender, e); }

        /// <summary>The check state that an edit value stands for.</summary>
        public CheckState CheckStateFromValue(object value)
        {
            if (SameValue(value, ValueChecked)) return CheckState.Checked;
            if (SameValue(value, ValueUnchecked)) return CheckState.Unchecked;
            if (AllowGrayed) return CheckState.Indeterminate;
            if (value is bool b) return b ? CheckState.Checked : CheckState.Unchecked;
            return CheckState.Unchecked;
        }
        public object ValueFromCheckState(CheckState state)
        {
            return state == CheckState.Checked ? ValueChecked : state == CheckState.Unchecked ? ValueUnchecked : ValueGrayed;
        }
        static bool SameValue(object a, object b)
        {
            if (Equals(a, b)) return true;
            if (a == null || b == null) return false;
            return Convert.ToString(a).Equals(Convert.ToString(b), StringComparison.OrdinalIgnoreCase);
        }
        public override string GetDisplayText(object editValue)
        {
            var s = CheckStateFromValue(editValue);
            if (s == CheckState.Checked && DisplayValueChecked != null) return DisplayValueChecked;
            if (s == CheckState.Unchecked && DisplayValueUnchecked != null) return DisplayValueUnchecked;
            return base.GetDisplayText(editValue);
        }
        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            if (item is RepositoryItemCheckEdit c) { caption = c.caption; checkStyle = c.checkStyle; ValueChecked = c.ValueChecked; ValueUnchecked = c.ValueUnchecked; ValueGrayed = c.ValueGrayed; AllowGrayed = c.AllowGrayed; CheckedChanged = c.CheckedChanged; }
        }
    }

    public partial class RepositoryItemToggleSwitch : RepositoryItemCheckEdit
    {
        public string OnText { get; set; } = "On";
        public string OffText { get; set; } = "Off";
        public bool ShowText { get; set; } = true;
    }

    public partial class RepositoryItemRadioGroup : RepositoryItem
    {
        public RepositoryItemRadioGroup() { Items.CollectionChanged += (s, e) => OnPropertiesChanged(); }
        public RadioGroupItemCollection Items { get; } = new RadioGroupItemCollection();
        public RadioGroupItemsLayout ItemsLayout { get; set; }
        public int Columns { get; set; }
        public HorzAlignment GlyphAlignment { get; set; }
        public event EventHandler SelectedIndexChanged;
        internal void RaiseSelectedIndexChanged(object sender, EventArgs e) { SelectedIndexChanged?.Invoke(sender, e); }
        public override string GetDisplayText(object editValue)
        {
            int i = Items.GetItemIndexByValue(editValue);
            return i >= 0 ? Items[i].Description : base.GetDisplayText(editValue);
        }
        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            if (item is RepositoryItemRadioGroup r) { Items.Clear(); foreach (RadioGroupItem i in r.Items) Items.Add(i); }
        }
    }

    public partial class RepositoryItemPictureEdit : RepositoryItem
    {
        private PictureSizeMode sizeMode;
        public PictureSizeMode SizeMode { get => sizeMode; set { sizeMode = value; OnPropertiesChanged(); } }
        public CameraMenuItemVisibility ShowCameraMenuItem { get; set; }
        public bool ShowMenu { get; set; } = true;
        public DefaultBoolean ShowZoomSubMenu { get; set; }
        public bool AllowZoomOnMouseWheel { get; set; }
        public DefaultBoolean AllowScrollOnMouseWheel { get; set; }
        public ContentAlignment PictureAlignment { get; set; } = ContentAlignment.MiddleCenter;
    }

    public partial class RepositoryItemBaseProgressBar : RepositoryItem
    {
        public bool ShowTitle { get; set; }
        public System.Windows.Forms.Orientation Orientation { get; set; }
    }

    public partial class RepositoryItemProgressBar : RepositoryItemBaseProgressBar
    {
        private int maximum = 100, minimum;
        public int Maximum { get => maximum; set { maximum = value; OnPropertiesChanged(); } }
        public int Minimum { get => minimum; set { minimum = value; OnPropertiesChanged(); } }
        public int Step { get; set; } = 10;
        public bool PercentView { get; set; } = true;
        public override string GetDisplayText(object editValue)
        {
            if (editValue == null) return "";
            int v = Convert.ToInt32(editValue);
            return PercentView ? (maximum == minimum ? "0%" : (100 * (v - minimum) / (maximum - minimum)) + "%") : v.ToString();
        }
    }

    public partial class RepositoryItemMarqueeProgressBar : RepositoryItemBaseProgressBar
    {
    }

    public partial class RepositoryItemHypertextLabel : RepositoryItem { }

    public partial class RepositoryItemColorEdit : RepositoryItemPopupBase
    {
        public override string GetDisplayText(object editValue)
        {
            if (editValue is Color c) return c.IsNamedColor ? c.Name : $"{c.R}, {c.G}, {c.B}";
            return base.GetDisplayText(editValue);
        }
    }

    public partial class RepositoryItemCheckedComboBoxEdit : RepositoryItemPopupBase
    {
        public RepositoryItemCheckedComboBoxEdit() { Items.CollectionChanged += (s, e) => OnPropertiesChanged(); }
        public CheckedListBoxItemCollection Items { get; } = new CheckedListBoxItemCollection();
        public char SeparatorChar { get; set; } = ',';
        public bool SelectAllItemVisible { get; set; } = true;
        public string SelectAllItemCaption { get; set; } = "(Select All)";
        public bool AllowMultiSelect { get; set; }
        public int DropDownRows { get; set; } = 7;
        private object dataSource;
        private string displayMember = "", valueMember = "";
        public string DisplayMember { get => displayMember; set { displayMember = value ?? ""; FillFromDataSource(); } }
        public string ValueMember { get => valueMember; set { valueMember = value ?? ""; FillFromDataSource(); } }
        /// <summary>Setting a data source makes one unchecked item per row: ValueMember is its value, DisplayMember its text.</summary>
        public object DataSource { get => dataSource; set { dataSource = value; FillFromDataSource(); } }

        private void FillFromDataSource()
        {
            if (dataSource == null) return;
            var rows = ListBindingHelper.GetList(dataSource, null) as IList;
            Items.BeginUpdate();
            Items.Clear();
            if (rows != null)
                foreach (var r in rows)
                {
                    var v = RepositoryItemLookUpEditBase.GetFieldValue(r, valueMember);
                    var t = RepositoryItemLookUpEditBase.GetFieldValue(r, string.IsNullOrEmpty(displayMember) ? valueMember : displayMember);
                    Items.Add(new CheckedListBoxItem(v, Convert.ToString(t)));
                }
            Items.EndUpdate();
        }

        /// <summary>The checked items' values joined by the separator.</summary>
        public string GetCheckedValuesText()
        {
            var parts = new List<string>();
            foreach (CheckedListBoxItem i in Items) if (i.CheckState == CheckState.Checked) parts.Add(Convert.ToString(i.Value));
            return string.Join(SeparatorChar + " ", parts);
        }
        public void SetCheckedValues(string text)
        {
            var wanted = new HashSet<string>();
            foreach (var p in (text ?? "").Split(SeparatorChar)) wanted.Add(p.Trim());
            foreach (CheckedListBoxItem i in Items) i.CheckState = wanted.Contains(Convert.ToString(i.Value)) ? CheckState.Checked : CheckState.Unchecked;
        }
    }

    /// <summary>The repository items that a grid or a tree list shares among its columns.</summary>
    public partial class RepositoryItemCollection : CollectionBase
    {
        public RepositoryItem this[int index] => (RepositoryItem)List[index];
        public int Add(RepositoryItem item) { return List.Add(item); }
        public RepositoryItem Add(string editorName)
        {
            var t = typeof(RepositoryItem).Assembly.GetType("DevExpress.XtraEditors.Repository.RepositoryItem" + editorName) ?? typeof(RepositoryItemTextEdit);
            var r = (RepositoryItem)Activator.CreateInstance(t); List.Add(r); return r;
        }
        public void AddRange(RepositoryItem[] items) { foreach (var i in items) List.Add(i); }
        public bool Contains(RepositoryItem item) { return List.Contains(item); }
        public void Remove(RepositoryItem item) { List.Remove(item); }
    }

}
