// Stand-in for the web-controls library's editor buttons, value collections and check states that the Bootstrap fragment derives from.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    /// <summary>The state of a check box: checked, unchecked, or neither (grayed).</summary>
    public enum CheckState { Checked, Unchecked, Indeterminate }
    /// <summary>Which side of an editor's input its buttons stand on.</summary>
    public enum ButtonsPosition { Left, Right }

    /// <summary>The css sprite that draws an image instead of its url.</summary>
    public class ImageSpriteProperties : PropertiesBase {
        public ImageSpriteProperties() { }
        public ImageSpriteProperties(IPropertiesOwner owner) : base(owner) { }
        public string CssClass { get { return GetStringProperty("CssClass", string.Empty); } set { SetStringProperty("CssClass", string.Empty, value); } }
        public Unit Left { get { return GetUnitProperty("Left", Unit.Empty); } set { SetUnitProperty("Left", Unit.Empty, value); } }
        public Unit Top { get { return GetUnitProperty("Top", Unit.Empty); } set { SetUnitProperty("Top", Unit.Empty, value); } }
        public bool IsEmpty { get { return string.IsNullOrEmpty(CssClass) && Left.IsEmpty && Top.IsEmpty; } }
    }

    public partial class ImageProperties {
        ImageSpriteProperties spriteProperties;
        /// <summary>The css sprite that draws the image.</summary>
        public ImageSpriteProperties SpriteProperties { get { return spriteProperties ?? (spriteProperties = new ImageSpriteProperties()); } }
    }

    /// <summary>A button drawn beside an editor's input: its text, image, width and visibility.</summary>
    public partial class EditButton : CollectionItem {
        ButtonImageProperties image;
        public EditButton() { }
        public EditButton(string text) { Text = text; }
        public virtual string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
        public virtual ButtonImageProperties Image { get { return image ?? (image = new ButtonImageProperties()); } }
        public virtual ImagePosition ImagePosition { get { return GetEnumProperty("ImagePosition", ImagePosition.Left); } set { SetEnumProperty("ImagePosition", ImagePosition.Left, value); } }
        public Unit Width { get { return GetUnitProperty("Width", Unit.Empty); } set { SetUnitProperty("Width", Unit.Empty, value); } }
        public bool Visible { get { return GetBoolProperty("Visible", true); } set { SetBoolProperty("Visible", true, value); } }
        public bool Enabled { get { return GetBoolProperty("Enabled", true); } set { SetBoolProperty("Enabled", true, value); } }
        public bool ClientVisible { get { return GetBoolProperty("ClientVisible", true); } set { SetBoolProperty("ClientVisible", true, value); } }
        public ButtonsPosition Position { get { return GetEnumProperty("Position", ButtonsPosition.Right); } set { SetEnumProperty("Position", ButtonsPosition.Right, value); } }
        public bool AccessibilityCompliant { get { return GetBoolProperty("AccessibilityCompliant", false); } set { SetBoolProperty("AccessibilityCompliant", false, value); } }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            EditButton button = source as EditButton;
            if(button != null) Image.Assign(button.Image);
        }
        protected override string GetDisplayText() { return string.IsNullOrEmpty(Text) ? base.GetDisplayText() : Text; }
    }

    /// <summary>The buttons of an editor.</summary>
    public class EditButtonCollection : Collection<EditButton> {
        public EditButtonCollection() { }
        public EditButtonCollection(IWebControlObject control) : base(control) { }
        public void Add(string text) { Add(new EditButton(text)); }
        /// <summary>The index of the first button with this text; -1 when none has it.</summary>
        public int IndexOfText(string text) {
            for(int i = 0; i < Count; i++)
                if(((EditButton)GetItem(i)).Text == text) return i;
            return -1;
        }
        public EditButton FindByText(string text) { int i = IndexOfText(text); return i < 0 ? null : (EditButton)GetItem(i); }
        protected override Type GetKnownType() { return typeof(EditButton); }
    }

    /// <summary>The button that empties an editor; it stands on the left by default and shows only when asked for.</summary>
    public class ClearButton : EditButton {
        public ClearButton() { Visible = false; }
        public ClearButton(IWebControlObject control) { Control = control; Visible = false; }
        protected IWebControlObject Control { get; private set; }
        public new ButtonsPosition Position { get { return GetEnumProperty("ClearPosition", ButtonsPosition.Left); } set { SetEnumProperty("ClearPosition", ButtonsPosition.Left, value); } }
    }

    /// <summary>A list of plain values (numbers, texts) that tells when it changes; empty values are not taken.</summary>
    public partial class CustomCollection<T> : IList<T>, IList {
        readonly List<T> items = new List<T>();
        protected virtual bool IsNullOrEmpty(T value) { return value == null; }
        protected virtual void Changed() { }
        public int Count { get { return items.Count; } }
        public T this[int index] { get { return items[index]; } set { items[index] = value; Changed(); } }
        public void Add(T item) { if(IsNullOrEmpty(item)) return; items.Add(item); Changed(); }
        public void AddRange(IEnumerable<T> values) { foreach(T value in values) if(!IsNullOrEmpty(value)) items.Add(value); Changed(); }
        public void Insert(int index, T item) { if(IsNullOrEmpty(item)) return; items.Insert(index, item); Changed(); }
        public bool Remove(T item) { bool removed = items.Remove(item); if(removed) Changed(); return removed; }
        public void RemoveAt(int index) { items.RemoveAt(index); Changed(); }
        public void Clear() { items.Clear(); Changed(); }
        public bool Contains(T item) { return items.Contains(item); }
        public int IndexOf(T item) { return items.IndexOf(item); }
        public void CopyTo(T[] array, int arrayIndex) { items.CopyTo(array, arrayIndex); }
        public T[] ToArray() { return items.ToArray(); }
        bool ICollection<T>.IsReadOnly { get { return false; } }
        public IEnumerator<T> GetEnumerator() { return items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return items.GetEnumerator(); }
        int IList.Add(object value) { Add((T)value); return items.Count - 1; }
        bool IList.Contains(object value) { return value is T && Contains((T)value); }
        int IList.IndexOf(object value) { return value is T ? IndexOf((T)value) : -1; }
        void IList.Insert(int index, object value) { Insert(index, (T)value); }
        void IList.Remove(object value) { if(value is T) Remove((T)value); }
        bool IList.IsFixedSize { get { return false; } }
        bool IList.IsReadOnly { get { return false; } }
        object IList.this[int index] { get { return this[index]; } set { this[index] = (T)value; } }
        void ICollection.CopyTo(Array array, int index) { ((ICollection)items).CopyTo(array, index); }
        bool ICollection.IsSynchronized { get { return false; } }
        object ICollection.SyncRoot { get { return items; } }
    }

    public partial class ASPxWebControl {
        /// <summary>The control renders for screen readers when its AccessibilityCompliant setting is on.</summary>
        bool ISkinOwner.IsAccessibilityCompliant() { return GetBoolProperty("AccessibilityCompliant", false); }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>The texts screen readers announce for the editors' parts.</summary>
    public static partial class AccessibilityUtils {
        public const string ButtonEditEllipsisButtonAltText = "Open";
        public const string ButtonEditClearButtonAltText = "Clear";
        public const string DropDownEditDropDownButtonAltText = "Show list";
        public const string SpinEditIncrementButtonFormatString = "Increment by {0}";
        public const string SpinEditDecrementButtonFormatString = "Decrement by {0}";
        public const string ListBoxDescriptionText = "List box";
        public const string ListBoxShowFilterText = "Show filter";
        public const string ListBoxHideFilterText = "Hide filter";
        public const string MenuShowSubMenuText = "Show submenu";
        public const string GridStatusBarDescriptionText = "Status bar";
        public const string GridToolbarDescriptionText = "Toolbar";
        public const string PagerSummaryFormatString = "Page {0} of {1}";
    }
}

namespace DevExpress.Web {
}

namespace DevExpress.Web.Internal {
    public static partial class RenderUtils {
        /// <summary>Writes the attribute unless the value is its default, which is then removed.</summary>
        public static void SetAttribute(WebControl control, string name, object value, object defaultValue) {
            if(control == null) return;
            if(Equals(value, defaultValue)) control.Attributes.Remove(name);
            else control.Attributes[name] = System.Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture);
        }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>Whether a list is numbered or bulleted.</summary>
    public enum ListType { UnorderedList, OrderedList }

    public static partial class RenderUtils {
        public const string ProtectedSpaceChar = "&nbsp;";
        public const string RoleAttributeName = "role";
        public const string RoleAttributePresentation = "presentation";
        /// <summary>A link; the two flags say whether it may carry an id and whether it is rendered when it has no url.</summary>
        public static InternalHyperLink CreateHyperLink(bool allowId, bool renderWithoutUrl) { return new InternalHyperLink(allowId, renderWithoutUrl); }
        public static void PrepareHyperLink(HyperLink link, string text, string navigateUrl) { PrepareHyperLink(link, text, navigateUrl, string.Empty); }
        public static void PrepareHyperLink(HyperLink link, string text, string navigateUrl, string target) {
            if(link == null) return;
            if(!string.IsNullOrEmpty(text)) link.Text = text;
            link.NavigateUrl = navigateUrl ?? string.Empty;
            link.Target = target ?? string.Empty;
        }
        public static WebControl CreateSpan() { return new WebControl(HtmlTextWriterTag.Span); }
        public static WebControl CreateParagraph() { return new WebControl(HtmlTextWriterTag.P); }
        public static WebControl CreateLabel() { return new WebControl(HtmlTextWriterTag.Label); }
        public static WebControl CreateListItem() { return new WebControl(HtmlTextWriterTag.Li); }
        public static WebControl CreateList(ListType type) { return new WebControl(type == ListType.OrderedList ? HtmlTextWriterTag.Ol : HtmlTextWriterTag.Ul); }
        public static Table CreateTable() { return new Table(); }
        public static TableRow CreateTableRow() { return new TableRow(); }
        public static TableCell CreateTableCell() { return new TableCell(); }
        /// <summary>An empty block that ends the floating of the elements before it.</summary>
        public static WebControl CreateClearElement() {
            WebControl clear = new WebControl(HtmlTextWriterTag.Div);
            clear.Style["clear"] = "both";
            return clear;
        }
        /// <summary>The markup the control renders.</summary>
        public static string GetRenderResult(Control control) {
            using(System.IO.StringWriter text = new System.IO.StringWriter(System.Globalization.CultureInfo.InvariantCulture))
            using(HtmlTextWriter writer = new HtmlTextWriter(text)) {
                control.RenderControl(writer);
                writer.Flush();
                return text.ToString();
            }
        }
        /// <summary>The markup of the control's children, without the control's own tag.</summary>
        public static string GetControlChildrenRenderResult(Control control) {
            System.Text.StringBuilder result = new System.Text.StringBuilder();
            foreach(Control child in control.Controls) result.Append(GetRenderResult(child));
            return result.ToString();
        }
        public static void SetStyleAttribute(WebControl control, string name, object value, object defaultValue) {
            if(control == null) return;
            if(Equals(value, defaultValue)) control.Style.Remove(name);
            else control.Style[name] = System.Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture);
        }
        /// <summary>Makes the control and, when asked, all its descendants build their children.</summary>
        public static void EnsureChildControlsRecursive(Control control, bool skipSelf) {
            if(control == null) return;
            if(!skipSelf) { control.FindControl("__ensure"); }
            foreach(Control child in new System.Collections.ArrayList(control.Controls)) EnsureChildControlsRecursive(child, false);
        }
        /// <summary>A list item's text: HTML-encoded, a no-break space when empty.</summary>
        public static string ProtectItemText(string text) { return string.IsNullOrEmpty(text) ? ProtectedSpaceChar : System.Web.HttpUtility.HtmlEncode(text); }
    }

    /// <summary>A link the controls create themselves: it may be kept without an id, and drawn as a plain element when it has no url.</summary>
    public class InternalHyperLink : HyperLink {
        public InternalHyperLink() : this(true, true) { }
        public InternalHyperLink(bool allowId, bool renderWithoutUrl) { AllowId = allowId; RenderWithoutUrl = renderWithoutUrl; }
        public bool AllowId { get; private set; }
        public bool RenderWithoutUrl { get; private set; }
        public override void RenderControl(HtmlTextWriter writer) {
            if(!RenderWithoutUrl && string.IsNullOrEmpty(NavigateUrl) && Controls.Count == 0 && string.IsNullOrEmpty(Text)) return;
            base.RenderControl(writer);
        }
        protected override void AddAttributesToRender(HtmlTextWriter writer) {
            if(!AllowId) ID = null;
            base.AddAttributesToRender(writer);
        }
    }

    /// <summary>A container the controls put their instantiated templates into; hidden ones render nothing.</summary>
    public class TemplatesContainer : WebControl {
        public TemplatesContainer(bool hidden) : base(HtmlTextWriterTag.Div) { Hidden = hidden; }
        public bool Hidden { get; private set; }
        protected override void AddAttributesToRender(HtmlTextWriter writer) {
            if(Hidden) Style[HtmlTextWriterStyle.Display] = "none";
            base.AddAttributesToRender(writer);
        }
    }
}

namespace DevExpress.Web {
    /// <summary>The naming container a template is instantiated in: the item's index and data.</summary>
    public class TemplateContainerBase : Control, INamingContainer, IDataItemContainer {
        public TemplateContainerBase(int itemIndex, object dataItem) { ItemIndex = itemIndex; DataItem = dataItem; }
        public int ItemIndex { get; private set; }
        public object DataItem { get; private set; }
        int IDataItemContainer.DataItemIndex { get { return ItemIndex; } }
        int IDataItemContainer.DisplayIndex { get { return ItemIndex; } }
        /// <summary>Puts the container into the parent under the given id.</summary>
        public void AddToHierarchy(Control parent, string id) {
            ID = id;
            parent.Controls.Add(this);
        }
    }
}
