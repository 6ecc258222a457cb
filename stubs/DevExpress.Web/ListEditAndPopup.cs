// Stand-in for the web-controls library's editors, popups, collections and serialization names that the scheduler fragment (004) uses.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Utils {
    public sealed class DXBrowsableAttribute : Attribute {
        public DXBrowsableAttribute(bool arg0) { }
    }
    /// <summary>A list of items (labels, statuses, shortcuts ...) of a control.</summary>
    public class DXCollectionBase<T> : List<T> { }
    public class DXCollection<T> : DXCollectionBase<T> { }
}

namespace DevExpress.Utils.Serializing {
    [Flags] public enum XtraSerializationFlags { Cached = 1, DefaultValue = 2 }
    public enum XtraSerializationVisibility { Content, Hidden, Collection, Reference }
}

namespace DevExpress.Web {
    /// <summary>How an editor checks its value: the settings object that an edit-properties class exposes.</summary>
    public partial class ValidationSettings { }
    // ListEditItem and ListEditItemCollection: see ListEditItems.cs (collection items, as fragment 053's list editors derive from them).
    /// <summary>An editor that picks from a list of items; Value is the selected item's value.</summary>
    public partial class ASPxListEdit : ASPxEdit {
        public ListEditItemCollection Items { get { return ListEditProperties.Items; } }
        public ListEditItem SelectedItem { get { return Items.Find(i => Equals(i.Value, Value)); } }
    }
    public partial class ASPxComboBox : ASPxDropDownEditBase { }
    public partial class ASPxRadioButtonList : ASPxCheckListBase { }
    public class ASPxCheckBoxList : ASPxCheckListBase {
        // RepeatColumns (how many items a row shows) is ASPxCheckListBase's (ListEditors.cs).
    }
    /// <summary>A control that a library control builds inside itself: the parts are made (CreateControlHierarchy), then styled
    /// (PrepareControlHierarchy) right before rendering.</summary>
    public partial class ASPxInternalWebControl : ASPxWebControl {
        protected virtual void PrepareResourcesListBox() { }
        bool hierarchyCreated;
        /// <summary>Builds the control's children; on its first build a control keeps the children its parent gave it before (a container filled from outside).</summary>
        protected override void CreateChildControls() {
            ClearControlFields();
            bool keepGiven = !hierarchyCreated && Controls.Count > 0;
            hierarchyCreated = true;
            if(keepGiven) CreateControlHierarchy(); else base.CreateChildControls();
        }
        protected override void Render(HtmlTextWriter writer) {
            EnsureChildControls();
            PrepareControlHierarchy();
            base.Render(writer);
        }
    }
    public partial class ASPxListBox : ASPxListEdit {
        public ASPxWebControl ParentSkinOwner { get; set; }
    }
    public enum AnimationType { None, Fade, Slide, Auto }
    public enum CloseAction { None, CloseButton, OuterMouseClick, MouseOut }
    public enum ShowSizeGrip { Auto, True, False }
    public enum PopupAdaptiveHorizontalAlign { Left, Center, Right }
    public enum PopupAdaptiveVerticalAlign { Top, Center, Bottom, Middle }
    public enum PopupControlAdaptivityMode { Disabled, OnWindowInnerWidth, Always }
    /// <summary>How a popup adapts to a small window.</summary>
    public partial class PopupControlAdaptivitySettings {
        public PopupControlAdaptivityMode Mode { get; set; }
        public PopupAdaptiveVerticalAlign VerticalAlign { get; set; }
        public PopupAdaptiveHorizontalAlign HorizontalAlign { get; set; }
    }
    /// <summary>A popup window: a header, the content, a footer; shown modal or not, where its alignment says.</summary>
    public partial class ASPxPopupControl : ASPxPopupControlBase {
        protected virtual bool HideBodyScrollWhenModal() { return Modal; }
        protected virtual bool LoadWindowsState(string state) { return !string.IsNullOrEmpty(state); }
        protected virtual bool IsDefaultAppearanceEnabled() { return true; }
        public bool AccessibilityCompliant { get; set; }
        public string PopupElementID { get; set; }
        public ASPxWebControl ParentSkinOwner { get; set; }
        public bool ShowFooter { get; set; }
        public ITemplate FooterContentTemplate { get; set; }
        public ShowSizeGrip ShowSizeGrip { get; set; }
        public bool AllowResize { get; set; }
        public AppearanceStyle FooterStyle { get; } = new AppearanceStyle();
        public bool EnableClientSideAPI { get; set; }
        public AnimationType PopupAnimationType { get; set; }
        public AnimationType CloseAnimationType { get; set; }
        public CloseAction CloseAction { get; set; } = CloseAction.OuterMouseClick;
        public PopupHorizontalAlign PopupHorizontalAlign { get; set; }
        public PopupVerticalAlign PopupVerticalAlign { get; set; }
        public bool Modal { get; set; }
        public bool AllowDragging { get; set; }
        public bool ShowHeader { get; set; } = true;
        public string HeaderText { get; set; }
        public bool CloseOnEscape { get; set; }
        public PopupControlAdaptivitySettings SettingsAdaptivity { get; } = new PopupControlAdaptivitySettings();
        public ASPxPopupControl() { }
        public ASPxPopupControl(ASPxWebControl ownerControl) { OwnerControl = ownerControl; }
        /// <summary>The control whose popup this is (null for a page's own popup).</summary>
        public ASPxWebControl OwnerControl { get; private set; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void AddAttributesToRender(HtmlTextWriter writer) {
            base.AddAttributesToRender(writer);
            writer.AddAttribute("data-modal", Modal ? "true" : "false");
        }
        protected override void RenderContents(HtmlTextWriter writer) {
            if(ShowHeader && !string.IsNullOrEmpty(HeaderText)) {
                writer.AddAttribute(HtmlTextWriterAttribute.Class, "dxpc-header");
                writer.RenderBeginTag(HtmlTextWriterTag.Div);
                writer.WriteEncodedText(HeaderText);
                writer.RenderEndTag();
            }
            base.RenderContents(writer);
        }
    }
    // ASPxPopupMenu and MenuItem are in Menu.cs (the menu stand-in).
}

namespace DevExpress.Web.Internal {
    public static partial class ColorUtils {
        public static string ToHexColor(System.Drawing.Color color) {
            return color.IsEmpty ? null : string.Format("#{0:X2}{1:X2}{2:X2}", color.R, color.G, color.B);
        }
        /// <summary>Reads a colour name or a #rgb/#rrggbb text; false when it is neither.</summary>
        public static bool TryParseColor(string text, ref System.Drawing.Color color) {
            if(string.IsNullOrWhiteSpace(text)) return false;
            text = text.Trim();
            try {
                System.Drawing.Color parsed = System.Drawing.ColorTranslator.FromHtml(text);
                if(parsed.IsEmpty) return false;
                color = parsed;
                return true;
            } catch(Exception) { return false; }
        }
        /// <summary>Reads "rgb(r,g,b)" or "rgba(r,g,b,a)" (a from 0 to 1); Color.Empty when the text is neither.</summary>
        public static System.Drawing.Color ParseRGBAColor(string text) {
            System.Text.RegularExpressions.Match m = System.Text.RegularExpressions.Regex.Match(text ?? string.Empty, @"^\s*rgba?\(\s*(\d+)\s*,\s*(\d+)\s*,\s*(\d+)\s*(?:,\s*([\d.]+)\s*)?\)\s*$");
            if(!m.Success) return System.Drawing.Color.Empty;
            int alpha = m.Groups[4].Success ? (int)Math.Round(255 * double.Parse(m.Groups[4].Value, System.Globalization.CultureInfo.InvariantCulture)) : 255;
            Func<int, int> clamp = v => Math.Max(0, Math.Min(255, v));
            return System.Drawing.Color.FromArgb(clamp(alpha), clamp(int.Parse(m.Groups[1].Value)), clamp(int.Parse(m.Groups[2].Value)), clamp(int.Parse(m.Groups[3].Value)));
        }
    }
}



namespace DevExpress.Web.ASPxScheduler {
    public class AttributesRange { }
}
