// Stand-in for the web controls' form layout (items, groups, tabbed groups, their caption/help-text/item settings and span rules),
// the page control's content containers and the layout-builder item contracts that fragment 053's Bootstrap layout classes derive
// from (written from those callers).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Linq;
using System.Drawing;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Internal;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web {
    public enum FormLayoutHorizontalAlign { NotSet, Left, Center, Right }
    public enum FormLayoutVerticalAlign { NotSet, Top, Middle, Bottom }
    public enum HelpTextVerticalAlign { NotSet, Top, Middle, Bottom }
    public enum HelpTextHorizontalAlign { NotSet, Left, Center, Right }
    public enum LayoutItemCaptionLocation { NotSet, Left, Top, Right, Bottom, NoSet = NotSet }
    public enum HelpTextPosition { Auto, Left, Top, Right, Bottom }
    public enum GroupBoxDecoration { Default, Box, HeadingLine, None }

    /// <summary>The editors' text-edit base (its editor members are added where the editors are declared).</summary>
    public partial class ASPxTextEdit : ASPxEdit { }

    public class LayoutGroupBoxStyle : AppearanceStyle { }
    public class LayoutItemCaptionStyle : AppearanceStyle { }

    /// <summary>A container of a page control's (or layout item's) content: a div that holds the nested controls.</summary>
    public class ContentControl : WebControl {
        public ContentControl() : base(HtmlTextWriterTag.Div) { }
        /// <summary>Whether the content and every control around it are enabled.</summary>
        public new bool IsEnabled() { return base.IsEnabled; }
    }
    /// <summary>A control that a caption's label can point at (by the id the control renders).</summary>
    public interface IAssociatedControlID {
        string ClientID();
    }
    /// <summary>The content controls of an owner; each one added is added to the owner's controls too.</summary>
    public class ContentControlCollection : List<ContentControl> {
        public ContentControlCollection(Control ownerControl) { OwnerControl = ownerControl; }
        public Control OwnerControl { get; private set; }
        public new void Add(ContentControl control) {
            base.Add(control);
            if(OwnerControl != null) OwnerControl.Controls.Add(control);
        }
    }

    /// <summary>How many of the layout's columns an item spans at each screen width (0: the layout's default).</summary>
    public class SpanRules : StateManager {
        public int ColSpanXs { get { return GetIntProperty("ColSpanXs", 0); } set { SetIntProperty("ColSpanXs", 0, value); } }
        public int ColSpanSm { get { return GetIntProperty("ColSpanSm", 0); } set { SetIntProperty("ColSpanSm", 0, value); } }
        public int ColSpanMd { get { return GetIntProperty("ColSpanMd", 0); } set { SetIntProperty("ColSpanMd", 0, value); } }
        public int ColSpanLg { get { return GetIntProperty("ColSpanLg", 0); } set { SetIntProperty("ColSpanLg", 0, value); } }
        public int ColSpanXl { get { return GetIntProperty("ColSpanXl", 0); } set { SetIntProperty("ColSpanXl", 0, value); } }
    }
    /// <summary>The layout's grid: how many columns it has and the width below which items stack.</summary>
    public class GridBreakpointSettings : StateManager {
        public int ColCount { get { return GetIntProperty("ColCount", 12); } set { SetIntProperty("ColCount", 12, value); } }
        public int WrapCaptionAtWidth { get { return GetIntProperty("WrapCaptionAtWidth", 0); } set { SetIntProperty("WrapCaptionAtWidth", 0, value); } }
        public int StretchLastItemAtWidth { get { return GetIntProperty("StretchLastItemAtWidth", 0); } set { SetIntProperty("StretchLastItemAtWidth", 0, value); } }
    }

    /// <summary>Where an item's caption goes and how it wraps.</summary>
    public class LayoutItemCaptionSettings : PropertiesBase {
        public LayoutItemCaptionSettings(LayoutItemBase item) : base(item) { Item = item; }
        protected LayoutItemBase Item { get; private set; }
        public DefaultBoolean AllowWrapCaption { get { return GetDefaultBooleanProperty("AllowWrapCaption", DefaultBoolean.Default); } set { SetDefaultBooleanProperty("AllowWrapCaption", DefaultBoolean.Default, value); } }
        public virtual LayoutItemCaptionLocation Location { get { return GetEnumProperty("Location", LayoutItemCaptionLocation.NotSet); } set { SetEnumProperty("Location", LayoutItemCaptionLocation.NotSet, value); } }
        public virtual FormLayoutHorizontalAlign HorizontalAlign { get { return GetEnumProperty("HorizontalAlign", FormLayoutHorizontalAlign.NotSet); } set { SetEnumProperty("HorizontalAlign", FormLayoutHorizontalAlign.NotSet, value); } }
        public virtual FormLayoutVerticalAlign VerticalAlign { get { return GetEnumProperty("VerticalAlign", FormLayoutVerticalAlign.NotSet); } set { SetEnumProperty("VerticalAlign", FormLayoutVerticalAlign.NotSet, value); } }
        public string ChangedImageUrl { get { return GetStringProperty("ChangedImageUrl", string.Empty); } set { SetStringProperty("ChangedImageUrl", string.Empty, value); } }
        /// <summary>The caption's alignment: its own, else the one its group gives its items' captions.</summary>
        public FormLayoutHorizontalAlign GetHorizontalAlign() {
            if(HorizontalAlign != FormLayoutHorizontalAlign.NotSet || Item == null) return HorizontalAlign;
            LayoutGroupBase group = Item.ParentGroup;
            return group == null || group.SettingsItemCaptions == this ? HorizontalAlign : group.SettingsItemCaptions.GetHorizontalAlign();
        }
    }
    /// <summary>Where an item's help text goes.</summary>
    public class LayoutItemHelpTextSettings : PropertiesBase {
        public LayoutItemHelpTextSettings(LayoutItemBase item) : base(item) { Item = item; }
        protected LayoutItemBase Item { get; private set; }
        public virtual HelpTextPosition Position { get { return GetEnumProperty("Position", HelpTextPosition.Auto); } set { SetEnumProperty("Position", HelpTextPosition.Auto, value); } }
        public virtual HelpTextHorizontalAlign HorizontalAlign { get { return GetEnumProperty("HorizontalAlign", HelpTextHorizontalAlign.NotSet); } set { SetEnumProperty("HorizontalAlign", HelpTextHorizontalAlign.NotSet, value); } }
        /// <summary>The help text's place: its own, else the one its group gives its items (Auto when none says).</summary>
        public HelpTextPosition GetPosition() {
            LayoutItemHelpTextSettings parent = GetParentSettings();
            return Position != HelpTextPosition.Auto || parent == null ? Position : parent.GetPosition();
        }
        public HelpTextHorizontalAlign GetHorizontalAlign() {
            LayoutItemHelpTextSettings parent = GetParentSettings();
            return HorizontalAlign != HelpTextHorizontalAlign.NotSet || parent == null ? HorizontalAlign : parent.GetHorizontalAlign();
        }
        LayoutItemHelpTextSettings GetParentSettings() {
            LayoutGroupBase group = Item == null ? null : Item.ParentGroup;
            return group == null || group.SettingsItemHelpTexts == this ? null : group.SettingsItemHelpTexts;
        }
        public virtual HelpTextVerticalAlign VerticalAlign { get { return GetEnumProperty("VerticalAlign", HelpTextVerticalAlign.NotSet); } set { SetEnumProperty("VerticalAlign", HelpTextVerticalAlign.NotSet, value); } }
    }
    /// <summary>The settings a group gives its items: their size and alignment.</summary>
    public class LayoutGroupItemSettings : PropertiesBase {
        public LayoutGroupItemSettings(LayoutItemBase group) : base(group) { }
        public virtual FormLayoutHorizontalAlign HorizontalAlign { get { return GetEnumProperty("HorizontalAlign", FormLayoutHorizontalAlign.NotSet); } set { SetEnumProperty("HorizontalAlign", FormLayoutHorizontalAlign.NotSet, value); } }
        public virtual FormLayoutVerticalAlign VerticalAlign { get { return GetEnumProperty("VerticalAlign", FormLayoutVerticalAlign.NotSet); } set { SetEnumProperty("VerticalAlign", FormLayoutVerticalAlign.NotSet, value); } }
        public virtual Unit Height { get { return GetUnitProperty("Height", Unit.Empty); } set { SetUnitProperty("Height", Unit.Empty, value); } }
        public virtual Unit Width { get { return GetUnitProperty("Width", Unit.Empty); } set { SetUnitProperty("Width", Unit.Empty, value); } }
    }

    /// <summary>An item of a form layout (a field, a group or a tabbed group): its caption, size, span and look.</summary>
    public abstract class LayoutItemBase : CollectionItem, IWebControlObject {
        LayoutItemCaptionSettings captionSettings;
        LayoutItemHelpTextSettings helpTextSettings;
        readonly AppearanceStyle style = new AppearanceStyle();
        readonly SpanRules spanRules = new SpanRules();
        readonly LayoutGroupCellStyle parentContainerStyle = new LayoutGroupCellStyle();
        readonly TabImageProperties tabImage = new TabImageProperties();
        protected LayoutItemBase() { }
        protected LayoutItemBase(string caption) { Caption = caption; }
        public string Name { get { return GetStringProperty("Name", string.Empty); } set { SetStringProperty("Name", string.Empty, value); } }
        public virtual string Caption { get { return GetStringProperty("Caption", string.Empty); } set { SetStringProperty("Caption", string.Empty, value); LayoutChanged(); } }
        public string HelpText { get { return GetStringProperty("HelpText", string.Empty); } set { SetStringProperty("HelpText", string.Empty, value); } }
        public DefaultBoolean ShowCaption { get { return GetDefaultBooleanProperty("ShowCaption", DefaultBoolean.Default); } set { SetDefaultBooleanProperty("ShowCaption", DefaultBoolean.Default, value); LayoutChanged(); } }
        public bool Visible { get { return GetBoolProperty("Visible", true); } set { SetBoolProperty("Visible", true, value); LayoutChanged(); } }
        public bool ClientVisible { get { return GetBoolProperty("ClientVisible", true); } set { SetBoolProperty("ClientVisible", true, value); } }
        public int VisibleIndex { get { return GetIntProperty("VisibleIndex", -1); } set { SetIntProperty("VisibleIndex", -1, value); LayoutChanged(); } }
        public virtual int ColSpan { get { return GetIntProperty("ColSpan", 1); } set { CommonUtils.CheckValueRange(value, 1, int.MaxValue, "ColSpan"); SetIntProperty("ColSpan", 1, value); LayoutChanged(); } }
        public virtual int ColumnSpan { get { return ColSpan; } set { ColSpan = value; } }
        public virtual int RowSpan { get { return GetIntProperty("RowSpan", 1); } set { SetIntProperty("RowSpan", 1, value); LayoutChanged(); } }
        public virtual SpanRules SpanRules { get { return spanRules; } }
        public virtual FormLayoutHorizontalAlign HorizontalAlign { get { return GetEnumProperty("HorizontalAlign", FormLayoutHorizontalAlign.NotSet); } set { SetEnumProperty("HorizontalAlign", FormLayoutHorizontalAlign.NotSet, value); } }
        public virtual FormLayoutVerticalAlign VerticalAlign { get { return GetEnumProperty("VerticalAlign", FormLayoutVerticalAlign.NotSet); } set { SetEnumProperty("VerticalAlign", FormLayoutVerticalAlign.NotSet, value); } }
        public virtual Unit Height { get { return GetUnitProperty("Height", Unit.Empty); } set { SetUnitProperty("Height", Unit.Empty, value); } }
        public virtual Unit Width { get { return GetUnitProperty("Width", Unit.Empty); } set { SetUnitProperty("Width", Unit.Empty, value); } }
        public virtual Color BackColor { get { return style.BackColor; } set { style.BackColor = value; } }
        public virtual BackgroundImage BackgroundImage { get { return style.BackgroundImage; } }
        public virtual BorderWrapper Border { get { return style.Border; } }
        public virtual Border BorderBottom { get { return style.BorderBottom; } }
        public virtual Border BorderLeft { get { return style.BorderLeft; } }
        public virtual Border BorderRight { get { return style.BorderRight; } }
        public virtual Border BorderTop { get { return style.BorderTop; } }
        public string CssClass { get { return style.CssClass; } set { style.CssClass = value; } }
        public virtual Paddings Paddings { get { return style.Paddings; } }
        public virtual LayoutGroupCellStyle ParentContainerStyle { get { return parentContainerStyle; } }
        public virtual TabImageProperties TabImage { get { return tabImage; } }
        public LayoutItemCaptionSettings CaptionSettings { get { return captionSettings ?? (captionSettings = CreateCaptionSettings()); } }
        public LayoutItemHelpTextSettings HelpTextSettings { get { return helpTextSettings ?? (helpTextSettings = CreateHelpTextSettings()); } }
        protected virtual LayoutItemCaptionSettings CreateCaptionSettings() { return new LayoutItemCaptionSettings(this); }
        protected virtual LayoutItemHelpTextSettings CreateHelpTextSettings() { return new LayoutItemHelpTextSettings(this); }
        /// <summary>The item's place in the layout: its index in each group from the root's items down, joined by '_' (e.g. "0_2").</summary>
        public string Path {
            get {
                string index = Index.ToString(System.Globalization.CultureInfo.InvariantCulture);
                LayoutGroupBase parent = ParentGroup;
                return parent == null || parent.ParentGroup == null ? index : parent.Path + "_" + index;
            }
        }
        /// <summary>The group that holds the item (null for a root group).</summary>
        public LayoutGroupBase ParentGroup { get { LayoutItemCollection items = Collection as LayoutItemCollection; return items == null ? null : items.OwnerItem as LayoutGroupBase; } }
        /// <summary>The form layout the item is in (through its groups up to the root).</summary>
        public virtual ASPxFormLayout FormLayout { get { LayoutGroupBase parent = ParentGroup; return parent == null ? null : parent.FormLayout; } }
        /// <summary>The form layout as the item's owner (null outside one).</summary>
        public ASPxFormLayout Owner { get { return FormLayout; } }
        /// <summary>The caption shown: the caption, else the name.</summary>
        public virtual string GetItemCaption() { return string.IsNullOrEmpty(Caption) ? Name : Caption; }
        /// <summary>Whether a caption is shown: not when ShowCaption is False or there is no caption text.</summary>
        public virtual bool HasCaption() { return ShowCaption != DefaultBoolean.False && !string.IsNullOrEmpty(GetItemCaption()); }
        /// <summary>The item's horizontal alignment, else its group's items setting.</summary>
        public FormLayoutHorizontalAlign GetHorizontalAlign() {
            if(HorizontalAlign != FormLayoutHorizontalAlign.NotSet) return HorizontalAlign;
            LayoutGroupBase parent = ParentGroup;
            return parent == null ? FormLayoutHorizontalAlign.NotSet : parent.SettingsItems.HorizontalAlign;
        }
        /// <summary>Tells the form layout that its structure changed.</summary>
        protected internal void LayoutChanged() {
            ASPxFormLayout layout = FormLayout;
            if(layout != null) ((IWebControlObject)layout).LayoutChanged();
        }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            LayoutItemBase item = source as LayoutItemBase;
            if(item == null) return;
            Name = item.Name; Caption = item.Caption; HelpText = item.HelpText; ShowCaption = item.ShowCaption; Visible = item.Visible; ClientVisible = item.ClientVisible;
            VisibleIndex = item.VisibleIndex; ColSpan = item.ColSpan; RowSpan = item.RowSpan; HorizontalAlign = item.HorizontalAlign; VerticalAlign = item.VerticalAlign;
            Height = item.Height; Width = item.Width; CssClass = item.CssClass;
            CaptionSettings.Assign(item.CaptionSettings);
            HelpTextSettings.Assign(item.HelpTextSettings);
        }
        protected override IStateManager[] GetStateManagedObjects() { return new IStateManager[] { CaptionSettings, HelpTextSettings, SpanRules }; }
        protected override string GetDisplayText() { return GetItemCaption(); }
        bool IWebControlObject.IsDesignMode() { ASPxFormLayout layout = FormLayout; return layout != null && layout.DesignTimeEditingMode; }
        bool IWebControlObject.IsLoading() { return false; }
        bool IWebControlObject.IsRendering() { return false; }
        void IWebControlObject.LayoutChanged() { LayoutChanged(); }
        void IWebControlObject.TemplatesChanged() { LayoutChanged(); }
    }

    /// <summary>A form layout item that holds a control (its nested control) with the item's caption and help text.</summary>
    public class LayoutItem : LayoutItemBase {
        ContentControlCollection nestedControls;
        ContentControl nestedControlContainer;
        readonly HelpTextStyle helpTextStyle = new HelpTextStyle();
        readonly LayoutItemCaptionStyle captionStyle = new LayoutItemCaptionStyle();
        readonly LayoutItemCellStyle captionCellStyle = new LayoutItemCellStyle();
        readonly LayoutItemCellStyle nestedControlCellStyle = new LayoutItemCellStyle();
        public LayoutItem() { }
        public LayoutItem(string caption) : base(caption) { }
        public string FieldName { get { return GetStringProperty("FieldName", string.Empty); } set { SetStringProperty("FieldName", string.Empty, value); } }
        /// <summary>The type of the bound value (the nested control is made for it when the item holds none).</summary>
        public Type DataType { get; set; }
        /// <summary>Whether the item's value must be given (it then gets the layout's required mark).</summary>
        public bool IsRequired { get { return GetBoolProperty("IsRequired", false); } set { SetBoolProperty("IsRequired", false, value); } }
        /// <summary>Whether the caption's "for" attribute is set on the client (the nested control's id is known only there).</summary>
        public bool AssignCaptionForAttributeOnClient { get { return GetBoolProperty("AssignCaptionForAttributeOnClient", false); } set { SetBoolProperty("AssignCaptionForAttributeOnClient", false, value); } }
        public bool AllowEllipsisInText { get { return GetBoolProperty("AllowEllipsisInText", false); } set { SetBoolProperty("AllowEllipsisInText", false, value); } }
        public virtual HelpTextStyle HelpTextStyle { get { return helpTextStyle; } }
        public virtual LayoutItemCaptionStyle CaptionStyle { get { return captionStyle; } }
        public virtual LayoutItemCellStyle CaptionCellStyle { get { return captionCellStyle; } }
        public virtual LayoutItemCellStyle NestedControlCellStyle { get { return nestedControlCellStyle; } }
        /// <summary>The content controls that hold the item's nested controls.</summary>
        public ContentControlCollection LayoutItemNestedControlCollection { get { return nestedControls ?? (nestedControls = CreateContentControlCollection(null)); } }
        /// <summary>The container the item's nested controls are in: its first content control (made when it has none).</summary>
        public ContentControl NestedControlContainer {
            get {
                if(nestedControlContainer == null) {
                    if(LayoutItemNestedControlCollection.Count == 0) LayoutItemNestedControlCollection.Add(CreateContentControl());
                    nestedControlContainer = LayoutItemNestedControlCollection[0];
                }
                return nestedControlContainer;
            }
        }
        protected internal virtual ContentControlCollection CreateContentControlCollection(Control ownerControl) { return new ContentControlCollection(ownerControl); }
        protected internal virtual ContentControl CreateContentControl() { return new ContentControl(); }
        /// <summary>The control the item shows when it holds none of its own (none here).</summary>
        protected virtual Control CreateNestedControl() { return null; }
        /// <summary>The item's nested control: the first control in its container, else the one the item makes (put in the container).</summary>
        public Control GetNestedControl() {
            if(NestedControlContainer.Controls.Count > 0) return NestedControlContainer.Controls[0];
            Control control = CreateNestedControl();
            if(control != null) NestedControlContainer.Controls.Add(control);
            return control;
        }
        /// <summary>The nested control found as the mode says: the first control, the first editor (else the first control), or the first control
        /// made when there is none.</summary>
        public Control GetNestedControl(NestedControlSearchMode mode) {
            if(mode == NestedControlSearchMode.ForceCreateControl) return GetNestedControl();
            if(mode == NestedControlSearchMode.FirstEditor)
                foreach(Control control in NestedControlContainer.Controls) if(control is ASPxEditBase) return control;
            return NestedControlContainer.Controls.Count > 0 ? NestedControlContainer.Controls[0] : null;
        }
        /// <summary>Whether the item needs a caption cell: it shows a caption.</summary>
        public bool IsCaptionCellRequired() { return HasCaption(); }
        /// <summary>Gives a nested control without an id one made from the item's path, so that the caption can point at it.</summary>
        public void EnsureNestedControlIdAssigned(Control nestedControl) {
            if(nestedControl != null && string.IsNullOrEmpty(nestedControl.ID))
                nestedControl.ID = "LI" + Path + "_" + (string.IsNullOrEmpty(FieldName) ? "C" : FieldName);
        }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            LayoutItem item = source as LayoutItem;
            if(item == null) return;
            FieldName = item.FieldName;
            DataType = item.DataType;
            IsRequired = item.IsRequired;
            AssignCaptionForAttributeOnClient = item.AssignCaptionForAttributeOnClient;
            AllowEllipsisInText = item.AllowEllipsisInText;
        }
    }

    /// <summary>The items of a group; an item type must be one of the known ones.</summary>
    public class LayoutItemCollection : Collection<LayoutItemBase> {
        public LayoutItemCollection() { }
        public LayoutItemCollection(IWebControlObject owner) : base(owner) { OwnerItem = owner as LayoutItemBase; }
        /// <summary>The group that holds the items.</summary>
        public LayoutItemBase OwnerItem { get; private set; }
        protected virtual Type[] GetKnownTypes() { return new[] { typeof(LayoutItem), typeof(LayoutGroup), typeof(TabbedLayoutGroup) }; }
        /// <summary>Adds an item of a known type (an item of another type is refused).</summary>
        public override void Insert(int index, CollectionItem item) {
            Type type = item.GetType();
            if(!Array.Exists(GetKnownTypes(), known => known.IsAssignableFrom(type)))
                throw new ArgumentException("A " + type.Name + " cannot be added to a layout item collection.");
            base.Insert(index, item);
        }
        public LayoutItemBase FindByName(string name) { return Find(item => item.Name == name); }
        public LayoutItem FindByFieldName(string fieldName) { return Find(item => item is LayoutItem && ((LayoutItem)item).FieldName == fieldName) as LayoutItem; }
        /// <summary>The visible items in their order (VisibleIndex where set, else their place).</summary>
        List<LayoutItemBase> GetVisibleItems() {
            List<LayoutItemBase> visible = new List<LayoutItemBase>();
            foreach(LayoutItemBase item in this) if(item.Visible) visible.Add(item);
            return visible.Select((item, position) => new { item, key = item.VisibleIndex >= 0 ? item.VisibleIndex : position }).OrderBy(x => x.key).Select(x => x.item).ToList();
        }
        public int GetVisibleItemCount() { return GetVisibleItems().Count; }
        public LayoutItemBase GetVisibleItemOrGroup(int visibleIndex) { return GetVisibleItems()[visibleIndex]; }
    }

    /// <summary>A group of items (the base of the plain and the tabbed group): its items and the settings it gives them.</summary>
    public abstract class LayoutGroupBase : LayoutItemBase {
        LayoutItemCollection items;
        LayoutItemCaptionSettings itemCaptions;
        LayoutItemHelpTextSettings itemHelpTexts;
        LayoutGroupItemSettings itemSettings;
        readonly GridBreakpointSettings gridSettings = new GridBreakpointSettings();
        protected LayoutGroupBase() { }
        protected LayoutGroupBase(string caption) : base(caption) { }
        /// <summary>A root group: the group of a form layout's properties.</summary>
        protected LayoutGroupBase(FormLayoutProperties owner) { OwnerProperties = owner; }
        protected FormLayoutProperties OwnerProperties { get; private set; }
        public override ASPxFormLayout FormLayout { get { return OwnerProperties != null ? OwnerProperties.FormLayout : base.FormLayout; } }
        public LayoutItemCollection Items { get { return items ?? (items = CreateItems()); } }
        public LayoutItemCaptionSettings SettingsItemCaptions { get { return itemCaptions ?? (itemCaptions = CreateCaptionSettings()); } }
        public LayoutItemHelpTextSettings SettingsItemHelpTexts { get { return itemHelpTexts ?? (itemHelpTexts = CreateHelpTextSettings()); } }
        public LayoutGroupItemSettings SettingsItems { get { return itemSettings ?? (itemSettings = CreateItemSettings()); } }
        public int ColumnCount { get { return GetIntProperty("ColCount", 1); } set { CommonUtils.CheckValueRange(value, 1, int.MaxValue, "ColumnCount"); SetIntProperty("ColCount", 1, value); LayoutChanged(); } }
        public int ColCount { get { return ColumnCount; } set { ColumnCount = value; } }
        public bool ShowGroupDecoration { get { return GetBoolProperty("ShowGroupDecoration", true); } set { SetBoolProperty("ShowGroupDecoration", true, value); } }
        public virtual bool AlignItemCaptions { get { return GetBoolProperty("AlignItemCaptions", true); } set { SetBoolProperty("AlignItemCaptions", true, value); } }
        public virtual bool UseDefaultPaddings { get { return GetBoolProperty("UseDefaultPaddings", true); } set { SetBoolProperty("UseDefaultPaddings", true, value); } }
        public virtual GridBreakpointSettings GridSettings { get { return gridSettings; } }
        protected virtual LayoutItemCollection CreateItems() { return new LayoutItemCollection(this); }
        protected virtual LayoutGroupItemSettings CreateItemSettings() { return new LayoutGroupItemSettings(this); }
        /// <summary>The item with the name, in this group or a nested one (null when none has it).</summary>
        public LayoutItemBase FindItemOrGroupByName(string name) {
            foreach(LayoutItemBase item in Items) {
                if(item.Name == name) return item;
                LayoutGroupBase group = item as LayoutGroupBase;
                LayoutItemBase found = group == null ? null : group.FindItemOrGroupByName(name);
                if(found != null) return found;
            }
            return null;
        }
        /// <summary>Whether this group or one inside it does without the default paddings.</summary>
        public bool ContainsGroupsWithoutDefaultPaddings() {
            if(!UseDefaultPaddings) return true;
            foreach(LayoutItemBase item in Items) { LayoutGroupBase group = item as LayoutGroupBase; if(group != null && group.ContainsGroupsWithoutDefaultPaddings()) return true; }
            return false;
        }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            LayoutGroupBase group = source as LayoutGroupBase;
            if(group == null) return;
            ColumnCount = group.ColumnCount;
            ShowGroupDecoration = group.ShowGroupDecoration;
            AlignItemCaptions = group.AlignItemCaptions;
            UseDefaultPaddings = group.UseDefaultPaddings;
            Items.Assign(group.Items);
            SettingsItemCaptions.Assign(group.SettingsItemCaptions);
            SettingsItemHelpTexts.Assign(group.SettingsItemHelpTexts);
            SettingsItems.Assign(group.SettingsItems);
        }
    }
    /// <summary>A group shown in a box with its caption.</summary>
    public class LayoutGroup : LayoutGroupBase {
        readonly LayoutGroupBoxStyle groupBoxStyle = new LayoutGroupBoxStyle();
        readonly LayoutGroupCellStyle cellStyle = new LayoutGroupCellStyle();
        public LayoutGroup() { }
        public LayoutGroup(string caption) : base(caption) { }
        protected internal LayoutGroup(FormLayoutProperties owner) : base(owner) { }
        public virtual LayoutGroupBoxStyle GroupBoxStyle { get { return groupBoxStyle; } }
        public virtual LayoutGroupCellStyle CellStyle { get { return cellStyle; } }
        public virtual GroupBoxDecoration GroupBoxDecoration { get { return GetEnumProperty("GroupBoxDecoration", GroupBoxDecoration.Default); } set { SetEnumProperty("GroupBoxDecoration", GroupBoxDecoration.Default, value); } }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            LayoutGroup group = source as LayoutGroup;
            if(group != null) GroupBoxDecoration = group.GroupBoxDecoration;
        }
    }

    /// <summary>Below which window width a layout stacks its items in one column.</summary>
    public class FormLayoutAdaptivitySettings : PropertiesBase {
        public FormLayoutAdaptivitySettings(IPropertiesOwner owner) : base(owner) { }
        public int SwitchToSingleColumnAtWindowInnerWidth { get { return GetIntProperty("SwitchToSingleColumnAtWindowInnerWidth", 0); } set { SetIntProperty("SwitchToSingleColumnAtWindowInnerWidth", 0, value); } }
    }
    /// <summary>A form layout's settings: its root group (its items, columns and item settings) and its adaptivity.</summary>
    public partial class FormLayoutProperties : PropertiesBase {
        LayoutGroup root;
        FormLayoutAdaptivitySettings adaptivity;
        public FormLayoutProperties(IPropertiesOwner owner) : base(owner) { FormLayout = owner as ASPxFormLayout; }
        public ASPxFormLayout FormLayout { get; private set; }
        protected virtual LayoutGroup CreateRootGroup() { return new LayoutGroup(this); }
        public LayoutGroup Root { get { return root ?? (root = CreateRootGroup()); } }
        public LayoutItemCollection Items { get { return Root.Items; } }
        public int ColumnCount { get { return Root.ColumnCount; } set { Root.ColumnCount = value; } }
        public LayoutItemCaptionSettings SettingsItemCaptions { get { return Root.SettingsItemCaptions; } }
        public LayoutItemHelpTextSettings SettingsItemHelpTexts { get { return Root.SettingsItemHelpTexts; } }
        public LayoutGroupItemSettings SettingsItems { get { return Root.SettingsItems; } }
        public virtual FormLayoutAdaptivitySettings SettingsAdaptivity { get { return adaptivity ?? (adaptivity = new FormLayoutAdaptivitySettings(Owner)); } }
        protected virtual bool DefaultAlignItemCaptionsInAllGroups { get { return false; } }
        public virtual bool AlignItemCaptionsInAllGroups { get { return GetBoolProperty("AlignItemCaptionsInAllGroups", DefaultAlignItemCaptionsInAllGroups); } set { SetBoolProperty("AlignItemCaptionsInAllGroups", DefaultAlignItemCaptionsInAllGroups, value); } }
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            FormLayoutProperties properties = source as FormLayoutProperties;
            if(properties == null) return;
            Root.Assign(properties.Root);
            SettingsAdaptivity.Assign(properties.SettingsAdaptivity);
        }
        protected override IStateManager[] GetStateManagedObjects() { return new IStateManager[] { Root, SettingsAdaptivity }; }
    }
    public class FormLayoutStyles : StylesBase {
        public FormLayoutStyles(ISkinOwner owner) : base(owner) { }
    }
    /// <summary>How the nested control an item's caption points at is found: the first control, or the first editor.</summary>
    public enum NestedControlSearchMode { FirstFound, FirstEditor, ForceCreateControl }
    public class LayoutItemDataBindingEventArgs : EventArgs {
        public LayoutItemDataBindingEventArgs(LayoutItem layoutItem) { LayoutItem = layoutItem; }
        public LayoutItem LayoutItem { get; private set; }
    }
    public class LayoutItemDataBoundEventArgs : LayoutItemDataBindingEventArgs {
        public LayoutItemDataBoundEventArgs(LayoutItem layoutItem, object nestedControlValue) : base(layoutItem) { NestedControlValue = nestedControlValue; }
        public object NestedControlValue { get; private set; }
    }
    public delegate void LayoutItemDataBindingEventHandler(object sender, LayoutItemDataBindingEventArgs e);
    public delegate void LayoutItemDataBoundEventHandler(object sender, LayoutItemDataBoundEventArgs e);
    /// <summary>Which items of a layout get a mark by their caption.</summary>
    public enum RequiredMarkMode { None, RequiredOnly, OptionalOnly, Auto }

    /// <summary>A form layout: a root group of items laid out in columns, made by hand or from the properties of a data item; a change of
    /// its items rebuilds its controls.</summary>
    public partial class ASPxFormLayout : ASPxDataWebControl {
        protected static readonly object EventLayoutItemDataBinding = new object(), EventLayoutItemDataBound = new object();
        FormLayoutProperties properties;
        FormLayoutStyles styles;
        Paddings paddings;
        public virtual Paddings Paddings { get { return paddings ?? (paddings = new Paddings()); } }
        public virtual bool AccessibilityCompliant { get { return GetBoolProperty("AccessibilityCompliant", false); } set { SetBoolProperty("AccessibilityCompliant", false, value); } }
        public DefaultBoolean RightToLeft { get { return (DefaultBoolean)GetObjectProperty("RightToLeft", DefaultBoolean.Default); } set { SetObjectProperty("RightToLeft", DefaultBoolean.Default, value); } }
        protected internal FormLayoutProperties Properties { get { return properties ?? (properties = CreateProperties()); } }
        protected internal virtual FormLayoutProperties CreateProperties() { return new FormLayoutProperties(this); }
        public LayoutGroup Root { get { return Properties.Root; } }
        public LayoutItemCollection Items { get { return Properties.Items; } }
        public int ColumnCount { get { return Properties.ColumnCount; } set { Properties.ColumnCount = value; LayoutChanged(); } }
        public LayoutItemCaptionSettings SettingsItemCaptions { get { return Properties.SettingsItemCaptions; } }
        public LayoutItemHelpTextSettings SettingsItemHelpTexts { get { return Properties.SettingsItemHelpTexts; } }
        public LayoutGroupItemSettings SettingsItems { get { return Properties.SettingsItems; } }
        public FormLayoutAdaptivitySettings SettingsAdaptivity { get { return Properties.SettingsAdaptivity; } }
        public virtual FormLayoutStyles Styles { get { return styles ?? (styles = new FormLayoutStyles(this)); } }
        public virtual bool AlignItemCaptions { get { return Root.AlignItemCaptions; } set { Root.AlignItemCaptions = value; } }
        public bool AlignItemCaptionsInAllGroups { get { return Properties.AlignItemCaptionsInAllGroups; } set { Properties.AlignItemCaptionsInAllGroups = value; } }
        public bool UseDefaultPaddings { get { return Root.UseDefaultPaddings; } set { Root.UseDefaultPaddings = value; } }
        public virtual int LeftAndRightCaptionsWidth { get { return GetIntProperty("LeftAndRightCaptionsWidth", 0); } set { SetIntProperty("LeftAndRightCaptionsWidth", 0, value); } }
        public virtual Unit NestedControlWidth { get { return (Unit)GetObjectProperty("NestedControlWidth", Unit.Empty); } set { SetObjectProperty("NestedControlWidth", Unit.Empty, value); } }
        public string RequiredMark { get { return GetStringProperty("RequiredMark", "*"); } set { SetStringProperty("RequiredMark", "*", value); } }
        public string OptionalMark { get { return GetStringProperty("OptionalMark", "(optional)"); } set { SetStringProperty("OptionalMark", "(optional)", value); } }
        public RequiredMarkMode RequiredMarkDisplayMode { get { return (RequiredMarkMode)GetEnumProperty("RequiredMarkDisplayMode", RequiredMarkMode.None); } set { SetEnumProperty("RequiredMarkDisplayMode", RequiredMarkMode.None, value); } }
        /// <summary>A required item gets the required mark when the layout marks required items (or marks automatically).</summary>
        public bool ShowItemRequiredMark(LayoutItemBase item) {
            LayoutItem layoutItem = item as LayoutItem;
            return layoutItem != null && layoutItem.IsRequired && (RequiredMarkDisplayMode == RequiredMarkMode.RequiredOnly || RequiredMarkDisplayMode == RequiredMarkMode.Auto);
        }
        /// <summary>An item that is not required gets the optional mark when the layout marks optional items.</summary>
        public bool ShowItemOptionalMark(LayoutItemBase item) {
            LayoutItem layoutItem = item as LayoutItem;
            return layoutItem != null && !layoutItem.IsRequired && RequiredMarkDisplayMode == RequiredMarkMode.OptionalOnly;
        }
        public bool ContainsGroupsWithoutDefaultPaddings() { return Root.ContainsGroupsWithoutDefaultPaddings(); }
        public bool ClientVisible { get { return GetBoolProperty("ClientVisible", true); } set { SetBoolProperty("ClientVisible", true, value); } }
        /// <summary>Whether the items flow (render as blocks that wrap) instead of a table.</summary>
        public bool IsFlowRender { get { return GetBoolProperty("IsFlowRender", false); } set { SetBoolProperty("IsFlowRender", false, value); } }
        /// <summary>True while the layout is edited in a designer (never at run time).</summary>
        public bool DesignTimeEditingMode { get { return DesignMode; } }
        /// <summary>The width a nested control gets when it has none: the layout's nested control width, else the full cell.</summary>
        public Unit GetNestedControlDefaultWidth(LayoutItemBase item) { return NestedControlWidth.IsEmpty ? Unit.Percentage(100) : NestedControlWidth; }
        /// <summary>The values the last post sent (null before one).</summary>
        protected NameValueCollection PostDataCollection { get; private set; }
        protected override bool LoadPostData(NameValueCollection postCollection) {
            PostDataCollection = postCollection;
            return base.LoadPostData(postCollection);
        }
        /// <summary>The item or group with the name, at any depth (null when none has it).</summary>
        public LayoutItemBase FindItemOrGroupByName(string name) { return Root.FindItemOrGroupByName(name); }
        /// <summary>Runs the action for every item and group of the layout, depth first (a group before its items).</summary>
        public void ForEach(Action<LayoutItemBase> action) { ForEach(Root.Items, action); }
        static void ForEach(LayoutItemCollection items, Action<LayoutItemBase> action) {
            foreach(LayoutItemBase item in items.ToList()) {
                action(item);
                LayoutGroupBase group = item as LayoutGroupBase;
                if(group != null) ForEach(group.Items, action);
            }
        }
        protected virtual LayoutItem CreateNewLayoutItem() { return new LayoutItem(); }
        /// <summary>Adds an item for a property of the data item (its name, caption and type).</summary>
        protected void AddNewLayoutItem(PropertyDescriptor descriptor) {
            LayoutItem item = CreateNewLayoutItem();
            item.FieldName = descriptor.Name;
            item.Caption = descriptor.DisplayName;
            item.DataType = descriptor.PropertyType;
            Items.Add(item);
        }
        /// <summary>Makes an item for each property of the data item.</summary>
        protected virtual void CreatePlainLayoutByData(object dataItem) {
            foreach(PropertyDescriptor descriptor in TypeDescriptor.GetProperties(dataItem)) AddNewLayoutItem(descriptor);
        }
        /// <summary>The type of the child controls made at once when the hierarchy is made.</summary>
        protected virtual Type GetCreateControlHierarchyEnsureChildFilteredType() { return typeof(Control); }
        public event LayoutItemDataBindingEventHandler LayoutItemDataBinding { add { Events.AddHandler(EventLayoutItemDataBinding, value); } remove { Events.RemoveHandler(EventLayoutItemDataBinding, value); } }
        public event LayoutItemDataBoundEventHandler LayoutItemDataBound { add { Events.AddHandler(EventLayoutItemDataBound, value); } remove { Events.RemoveHandler(EventLayoutItemDataBound, value); } }
        protected virtual void OnLayoutItemDataBinding(LayoutItemDataBindingEventArgs e) { LayoutItemDataBindingEventHandler handler = Events[EventLayoutItemDataBinding] as LayoutItemDataBindingEventHandler; if(handler != null) handler(this, e); }
        protected virtual void OnLayoutItemDataBound(LayoutItemDataBoundEventArgs e) { LayoutItemDataBoundEventHandler handler = Events[EventLayoutItemDataBound] as LayoutItemDataBoundEventHandler; if(handler != null) handler(this, e); }
        /// <summary>The layout's state for its client object (the client state it keeps).</summary>
        protected virtual Hashtable GetClientObjectState() { return ClientObjectState; }
        protected virtual bool CanLoadPostDataOnCreateControls() { return false; }
        protected internal virtual NestedControlSearchMode GetNestedControlForCaptionSearchMode() { return NestedControlSearchMode.FirstEditor; }
        protected override IStateManager[] GetStateManagedObjects() { return new IStateManager[] { Properties }; }
    }

    /// <summary>A group whose items are shown as the tab pages of a page control (made by the group, with the group's page-control
    /// properties, style, images and tab-page settings).</summary>
    public class TabbedLayoutGroup : LayoutGroupBase {
        ASPxPageControl pageControl;
        DevExpress.Web.Internal.PageControlProperties pageControlProperties;
        TabbedLayoutGroupTabPageSettings settingsTabPages;
        readonly TabControlStyle pageControlStyle = new TabControlStyle();
        readonly TabbedLayoutGroupTabPageImage images = new TabbedLayoutGroupTabPageImage();
        readonly TabbedLayoutGroupTabPageStyles styles = new TabbedLayoutGroupTabPageStyles();
        public TabbedLayoutGroup() { }
        public TabbedLayoutGroup(string caption) : base(caption) { }
        public int ActiveTabIndex { get { return GetIntProperty("ActiveTabIndex", 0); } set { SetIntProperty("ActiveTabIndex", 0, value); } }
        public TabPosition TabPosition { get { return GetEnumProperty("TabPosition", TabPosition.Top); } set { SetEnumProperty("TabPosition", TabPosition.Top, value); } }
        public Unit TabSpacing { get { return GetUnitProperty("TabSpacing", Unit.Empty); } set { SetUnitProperty("TabSpacing", Unit.Empty, value); } }
        public TabbedLayoutGroupTabPageImage Images { get { return images; } }
        public TabbedLayoutGroupTabPageStyles Styles { get { return styles; } }
        public ASPxPageControl PageControl { get { return pageControl ?? (pageControl = CreatePageControl()); } }
        /// <summary>The id of the group's page control: the group's path in the layout.</summary>
        public string PageControlId { get { return "PC_" + Path; } }
        public TabControlStyle PageControlStyle { get { return pageControlStyle; } }
        public DevExpress.Web.Internal.PageControlProperties PageControlProperties { get { return pageControlProperties ?? (pageControlProperties = CreatePageControlProperties()); } }
        public TabbedLayoutGroupTabPageSettings SettingsTabPages { get { return settingsTabPages ?? (settingsTabPages = CreateSettingsTabPages()); } }
        protected virtual ASPxPageControl CreatePageControl() { return new ASPxPageControl(); }
        protected virtual DevExpress.Web.Internal.PageControlProperties CreatePageControlProperties() { return new DevExpress.Web.Internal.PageControlProperties(this); }
        protected virtual TabbedLayoutGroupTabPageSettings CreateSettingsTabPages() { return new TabbedLayoutGroupTabPageSettings(PageControl, PageControlProperties, PageControlStyle); }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            TabbedLayoutGroup group = source as TabbedLayoutGroup;
            if(group == null) return;
            ActiveTabIndex = group.ActiveTabIndex;
            TabPosition = group.TabPosition;
            TabSpacing = group.TabSpacing;
            PageControlProperties.Assign(group.PageControlProperties);
            SettingsTabPages.Assign(group.SettingsTabPages);
        }
    }
    public class TabbedLayoutGroupTabPageImage : TabImageProperties { }
    /// <summary>The styles of a tabbed group's tabs and content.</summary>
    public class TabbedLayoutGroupTabPageStyles : PropertiesBase {
        public TabbedLayoutGroupTabPageStyles() : base(null) { }
        public TabStyle Tab { get; } = new TabStyle();
        public TabStyle ActiveTab { get; } = new TabStyle();
        public ContentStyle Content { get; } = new ContentStyle();
    }
    /// <summary>The tab-page settings of a tabbed group: they read and write the settings of the group's page control.</summary>
    public class TabbedLayoutGroupTabPageSettings : PropertiesBase {
        public TabbedLayoutGroupTabPageSettings(ASPxPageControl pageControl, DevExpress.Web.Internal.PageControlProperties pageControlProperties, TabControlStyle pageControlStyle) : base(null) {
            PageControl = pageControl;
            PageControlProperties = pageControlProperties;
            PageControlStyle = pageControlStyle;
        }
        protected ASPxPageControl PageControl { get; private set; }
        protected DevExpress.Web.Internal.PageControlProperties PageControlProperties { get; private set; }
        protected TabControlStyle PageControlStyle { get; private set; }
        public bool EnableHotTrack { get { return PageControlProperties.EnableHotTrack; } set { PageControlProperties.EnableHotTrack = value; } }
        public bool EnableTabScrolling { get { return PageControlProperties.EnableTabScrolling; } set { PageControlProperties.EnableTabScrolling = value; } }
        public Unit ScrollButtonsIndent { get { return GetUnitProperty("ScrollButtonsIndent", Unit.Empty); } set { SetUnitProperty("ScrollButtonsIndent", Unit.Empty, value); } }
        public Unit ScrollButtonSpacing { get { return GetUnitProperty("ScrollButtonSpacing", Unit.Empty); } set { SetUnitProperty("ScrollButtonSpacing", Unit.Empty, value); } }
        public virtual ITemplate SpaceAfterTabsTemplate { get { return PageControl.SpaceAfterTabsTemplate; } set { PageControl.SpaceAfterTabsTemplate = value; } }
        public virtual ITemplate SpaceBeforeTabsTemplate { get { return PageControl.SpaceBeforeTabsTemplate; } set { PageControl.SpaceBeforeTabsTemplate = value; } }
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            TabbedLayoutGroupTabPageSettings settings = source as TabbedLayoutGroupTabPageSettings;
            if(settings == null) return;
            PageControlProperties.Assign(settings.PageControlProperties);
            SpaceAfterTabsTemplate = settings.SpaceAfterTabsTemplate;
            SpaceBeforeTabsTemplate = settings.SpaceBeforeTabsTemplate;
        }
    }
}

namespace DevExpress.Web.Internal.LayoutBuilder {
    /// <summary>The columns a dialog element spans at each screen width, and whether it starts a row.</summary>
    public interface ILayoutItemColSpanInfo {
        int ColSpanXs { get; }
        int ColSpanSm { get; }
        int ColSpanMd { get; }
        int ColSpanLg { get; }
        int ColSpanXl { get; }
        bool BeginRow { get; }
    }
    /// <summary>A form layout item made for a dialog element: the item itself, and how the element's span and decoration go on it.</summary>
    public interface ILayoutItemBase {
        LayoutItemBase ItemInstance { get; }
        void ApplyColSpan(ILayoutItemColSpanInfo currentColSpan);
        void ApplyDecoration(IDialogLayoutElementDecoration decoration);
    }
    public interface ILayoutItem : ILayoutItemBase { }
    public interface ILayoutGroupBase : ILayoutItemBase { }
    public interface ILayoutGroup : ILayoutGroupBase { }
    public interface ITabbedLayoutGroup : ILayoutGroupBase { }
}

namespace DevExpress.Utils.Html.Internal {
    /// <summary>Makes the namespace that 053's layout and drop-down renderers import (they use none of its types).</summary>
    public static class HtmlInternalNamespace { }
}

namespace DevExpress.Web.Internal {
    /// <summary>Helpers of the form layout's rendering.</summary>
    public static class FormLayoutRenderHelper {
        /// <summary>Makes the child controls of every library control of the type inside the control (depth first), so that their
        /// ids exist before the page reads the posted values.</summary>
        public static void EnsureChildControlsRecursive(Control control, Type filterType) {
            foreach(Control child in control.Controls) {
                ASPxWebControl webControl = child as ASPxWebControl;
                if(webControl != null && filterType.IsInstanceOfType(child)) webControl.EnsureChildControlsInternal();
                EnsureChildControlsRecursive(child, filterType);
            }
        }
    }
    public static partial class RenderUtils {
        /// <summary>Lets the control's text end in an ellipsis when it does not fit (or stops that).</summary>
        public static void AllowEllipsisInText(WebControl control, bool allow) {
            if(control == null) return;
            if(allow) { control.Style["overflow"] = "hidden"; control.Style["text-overflow"] = "ellipsis"; control.Style["white-space"] = "nowrap"; }
            else { control.Style.Remove("overflow"); control.Style.Remove("text-overflow"); control.Style.Remove("white-space"); }
        }
    }
}

namespace DevExpress.Web {
    public partial class ASPxWebControl {
        /// <summary>Makes the control's child controls (for the layout's render helper).</summary>
        internal void EnsureChildControlsInternal() { EnsureChildControls(); }
    }
}
