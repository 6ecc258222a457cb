// Stand-in for the web-controls library's appearance styles: style classes on System.Web's Style with borders, paddings and
// images kept in view state, named style sets (StylesBase) that create their styles on first use, and view-state helpers.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Internal {
    /// <summary>View-state helpers shared by the property and style classes.</summary>
    public static class ViewStateUtils {
        /// <summary>The objects of the first array followed by the others (nulls kept out).</summary>
        public static IStateManager[] GetMergedStateManagedObjects(IStateManager[] objects, params IStateManager[] addition) {
            List<IStateManager> result = new List<IStateManager>();
            if(objects != null) result.AddRange(objects);
            if(addition != null) foreach(IStateManager item in addition) if(item != null) result.Add(item);
            return result.ToArray();
        }
        public static object GetObjectProperty(StateBag viewState, string key, object defaultValue) { return viewState[key] ?? defaultValue; }
        public static void SetObjectProperty(StateBag viewState, string key, object defaultValue, object value) {
            if(Equals(value, defaultValue)) viewState.Remove(key); else viewState[key] = value;
        }
        public static int GetIntProperty(StateBag viewState, string key, int defaultValue) { return (int)GetObjectProperty(viewState, key, defaultValue); }
        public static void SetIntProperty(StateBag viewState, string key, int defaultValue, int value) { SetObjectProperty(viewState, key, defaultValue, value); }
        public static bool GetBoolProperty(StateBag viewState, string key, bool defaultValue) { return (bool)GetObjectProperty(viewState, key, defaultValue); }
        public static void SetBoolProperty(StateBag viewState, string key, bool defaultValue, bool value) { SetObjectProperty(viewState, key, defaultValue, value); }
        public static string GetStringProperty(StateBag viewState, string key, string defaultValue) { return (string)GetObjectProperty(viewState, key, defaultValue); }
        public static void SetStringProperty(StateBag viewState, string key, string defaultValue, string value) { SetObjectProperty(viewState, key, defaultValue, value); }
        public static object GetEnumProperty(StateBag viewState, string key, Enum defaultValue) { return GetObjectProperty(viewState, key, defaultValue); }
        public static void SetEnumProperty(StateBag viewState, string key, Enum defaultValue, Enum value) { SetObjectProperty(viewState, key, defaultValue, value); }
        public static Unit GetUnitProperty(StateBag viewState, string key, Unit defaultValue) { return (Unit)GetObjectProperty(viewState, key, defaultValue); }
        public static void SetUnitProperty(StateBag viewState, string key, Unit defaultValue, Unit value) { SetObjectProperty(viewState, key, defaultValue, value); }
    }

    /// <summary>Helpers that set a control's look.</summary>
    public static partial class RenderUtils {
        /// <summary>Shows or hides a control: hidden by "display:none" when it must stay in the markup, else not rendered.</summary>
        public static void SetVisibility(WebControl control, bool visible, bool keepInMarkup) {
            if(control == null) return;
            if(visible) { control.Style.Remove(HtmlTextWriterStyle.Display); control.Visible = true; return; }
            if(keepInMarkup) control.Style[HtmlTextWriterStyle.Display] = "none";
            else control.Visible = false;
        }
        public static void AppendDefaultDXClassName(WebControl control, string className) {
            if(control == null || string.IsNullOrEmpty(className)) return;
            if((" " + control.CssClass + " ").Contains(" " + className + " ")) return;
            control.CssClass = string.IsNullOrEmpty(control.CssClass) ? className : control.CssClass + " " + className;
        }
        public static void SetStyleUnitAttribute(WebControl control, string name, Unit value) {
            if(control != null && !value.IsEmpty) control.Style[name] = value.ToString();
        }
        public static WebControl CreateDiv() { return new WebControl(System.Web.UI.HtmlTextWriterTag.Div); }
        public static WebControl CreateWebControl(System.Web.UI.HtmlTextWriterTag tag) { return new WebControl(tag); }
        /// <summary>Copies the source's id, tool tip, style, tab index and extra attributes onto the target.</summary>
        public static void AssignAttributes(WebControl source, WebControl target) {
            if(source == null || target == null) return;
            if(!string.IsNullOrEmpty(source.ID)) target.ID = source.ID + "_I";
            if(!string.IsNullOrEmpty(source.ToolTip)) target.ToolTip = source.ToolTip;
            if(source.TabIndex != 0) target.TabIndex = source.TabIndex;
            foreach(string key in source.Style.Keys) target.Style[key] = source.Style[key];
            foreach(string key in source.Attributes.Keys) if(target.Attributes[key] == null) target.Attributes[key] = source.Attributes[key];
        }
        /// <summary>Sets the attribute; an empty value removes it (so "checked" with "" leaves the input unchecked).</summary>
        public static void SetStringAttribute(WebControl control, string name, string value) {
            if(control == null) return;
            if(string.IsNullOrEmpty(value)) control.Attributes.Remove(name); else control.Attributes[name] = value;
        }
        public static void SetStyleStringAttribute(WebControl control, string name, string value) { if(control != null && !string.IsNullOrEmpty(value)) control.Style[name] = value; }
        public static System.Web.UI.LiteralControl CreateLiteralControl() { return new System.Web.UI.LiteralControl(); }
        /// <summary>The text (already HTML-encoded by the caller) with runs of spaces kept (every second one a no-break space).</summary>
        public static string ProtectTextWhitespaces(string text) {
            if(string.IsNullOrEmpty(text)) return "&nbsp;";
            return text.Replace("  ", " &nbsp;");
        }
        public static void AppendCssClass(AppearanceStyleBase style, string cssClass) {
            if(style == null || string.IsNullOrEmpty(cssClass)) return;
            style.CssClass = string.IsNullOrEmpty(style.CssClass) ? cssClass : style.CssClass + " " + cssClass;
        }
        public static void AppendCssClass(Style style, string cssClass) {
            if(style == null || string.IsNullOrEmpty(cssClass)) return;
            style.CssClass = string.IsNullOrEmpty(style.CssClass) ? cssClass : style.CssClass + " " + cssClass;
        }
        /// <summary>The classes joined by a space (empty ones left out).</summary>
        public static string CombineCssClasses(params string[] cssClasses) { return string.Join(" ", System.Linq.Enumerable.Where(cssClasses, c => !string.IsNullOrEmpty(c))); }
    }
}

namespace DevExpress.Web {
    /// <summary>Something that styles can ask for its skin (the control whose styles they are).</summary>
    public interface ISkinOwner { bool IsAccessibilityCompliant(); }

    /// <summary>One border side: color, style and width.</summary>
    public class Border : StateManager {
        public Border() { }
        public Border(Color color, BorderStyle style, Unit width) { BorderColor = color; BorderStyle = style; BorderWidth = width; }
        public Color BorderColor { get { return GetColorProperty("BorderColor", Color.Empty); } set { SetColorProperty("BorderColor", Color.Empty, value); } }
        public BorderStyle BorderStyle { get { return GetEnumProperty("BorderStyle", BorderStyle.NotSet); } set { SetEnumProperty("BorderStyle", BorderStyle.NotSet, value); } }
        public Unit BorderWidth { get { return GetUnitProperty("BorderWidth", Unit.Empty); } set { SetUnitProperty("BorderWidth", Unit.Empty, value); } }
        public bool IsEmpty { get { return BorderColor.IsEmpty && BorderStyle == BorderStyle.NotSet && BorderWidth.IsEmpty; } }
        public void CopyFrom(Border source) {
            if(source == null) return;
            if(!source.BorderColor.IsEmpty) BorderColor = source.BorderColor;
            if(source.BorderStyle != BorderStyle.NotSet) BorderStyle = source.BorderStyle;
            if(!source.BorderWidth.IsEmpty) BorderWidth = source.BorderWidth;
        }
        public void MergeWith(Border source) {
            if(source == null) return;
            if(BorderColor.IsEmpty) BorderColor = source.BorderColor;
            if(BorderStyle == BorderStyle.NotSet) BorderStyle = source.BorderStyle;
            if(BorderWidth.IsEmpty) BorderWidth = source.BorderWidth;
        }
        public void Reset() { ViewState.Clear(); }
        /// <summary>The CSS of this side ("border-left" ...), written into the given style collection.</summary>
        public void AddToStyle(CssStyleCollection style, string side) {
            if(!BorderColor.IsEmpty) style[side + "-color"] = ColorTranslator.ToHtml(BorderColor);
            if(BorderStyle != BorderStyle.NotSet) style[side + "-style"] = BorderStyle.ToString().ToLowerInvariant();
            if(!BorderWidth.IsEmpty) style[side + "-width"] = BorderWidth.ToString();
        }
    }

    /// <summary>The four borders of a style seen as one: setting it sets the style's own border.</summary>
    public class BorderWrapper : Border {
        readonly Style style;
        public BorderWrapper(Style style) { this.style = style; }
        public new Color BorderColor { get { return style.BorderColor; } set { style.BorderColor = value; } }
        public new BorderStyle BorderStyle { get { return style.BorderStyle; } set { style.BorderStyle = value; } }
        public new Unit BorderWidth { get { return style.BorderWidth; } set { style.BorderWidth = value; } }
    }

    /// <summary>Inner spacing of an element.</summary>
    public class Paddings : StateManager {
        public Paddings() { }
        public Paddings(Unit padding) { Padding = padding; }
        public Paddings(Unit left, Unit top, Unit right, Unit bottom) { PaddingLeft = left; PaddingTop = top; PaddingRight = right; PaddingBottom = bottom; }
        public Unit Padding { get { return GetUnitProperty("Padding", Unit.Empty); } set { SetUnitProperty("Padding", Unit.Empty, value); } }
        public Unit PaddingLeft { get { return GetUnitProperty("PaddingLeft", Unit.Empty); } set { SetUnitProperty("PaddingLeft", Unit.Empty, value); } }
        public Unit PaddingTop { get { return GetUnitProperty("PaddingTop", Unit.Empty); } set { SetUnitProperty("PaddingTop", Unit.Empty, value); } }
        public Unit PaddingRight { get { return GetUnitProperty("PaddingRight", Unit.Empty); } set { SetUnitProperty("PaddingRight", Unit.Empty, value); } }
        public Unit PaddingBottom { get { return GetUnitProperty("PaddingBottom", Unit.Empty); } set { SetUnitProperty("PaddingBottom", Unit.Empty, value); } }
        public Unit GetPaddingLeft() { return PaddingLeft.IsEmpty ? Padding : PaddingLeft; }
        public Unit GetPaddingTop() { return PaddingTop.IsEmpty ? Padding : PaddingTop; }
        public Unit GetPaddingRight() { return PaddingRight.IsEmpty ? Padding : PaddingRight; }
        public Unit GetPaddingBottom() { return PaddingBottom.IsEmpty ? Padding : PaddingBottom; }
        public bool IsEmpty { get { return Padding.IsEmpty && PaddingLeft.IsEmpty && PaddingTop.IsEmpty && PaddingRight.IsEmpty && PaddingBottom.IsEmpty; } }
        public void CopyFrom(Paddings source) {
            if(source == null) return;
            foreach(string key in new[] { "Padding", "PaddingLeft", "PaddingTop", "PaddingRight", "PaddingBottom" })
                if(source.ViewState[key] != null) ViewState[key] = source.ViewState[key];
        }
        public void MergeWith(Paddings source) {
            if(source == null) return;
            foreach(string key in new[] { "Padding", "PaddingLeft", "PaddingTop", "PaddingRight", "PaddingBottom" })
                if(ViewState[key] == null && source.ViewState[key] != null) ViewState[key] = source.ViewState[key];
        }
        public void Assign(Paddings source) { ViewState.Clear(); CopyFrom(source); }
        public void Reset() { ViewState.Clear(); }
        public void AddToStyle(CssStyleCollection style) {
            if(!GetPaddingLeft().IsEmpty) style["padding-left"] = GetPaddingLeft().ToString();
            if(!GetPaddingTop().IsEmpty) style["padding-top"] = GetPaddingTop().ToString();
            if(!GetPaddingRight().IsEmpty) style["padding-right"] = GetPaddingRight().ToString();
            if(!GetPaddingBottom().IsEmpty) style["padding-bottom"] = GetPaddingBottom().ToString();
        }
        /// <summary>
        /// Empty body in this stub: nothing is written to the control, whereas the library's
        /// Paddings.AssignToControl sets the padding styles on it. Here a control gets paddings
        /// only through AppearanceStyleBase.AssignToControl, whose FillStyleAttributes call writes
        /// them into the control's style.
        /// </summary>
        public void AssignToControl(WebControl control) { }
    }

    /// <summary>A background picture.</summary>
    public class BackgroundImage : StateManager {
        public string ImageUrl { get { return GetStringProperty("ImageUrl", string.Empty); } set { SetStringProperty("ImageUrl", string.Empty, value); } }
        public string Repeat { get { return GetStringProperty("Repeat", string.Empty); } set { SetStringProperty("Repeat", string.Empty, value); } }
        public string HorizontalPosition { get { return GetStringProperty("HorizontalPosition", string.Empty); } set { SetStringProperty("HorizontalPosition", string.Empty, value); } }
        public string VerticalPosition { get { return GetStringProperty("VerticalPosition", string.Empty); } set { SetStringProperty("VerticalPosition", string.Empty, value); } }
        public bool IsEmpty { get { return string.IsNullOrEmpty(ImageUrl); } }
        public void CopyFrom(BackgroundImage source) {
            if(source == null) return;
            foreach(string key in source.ViewState.Keys) ViewState[key] = source.ViewState[key];
        }
        public void MergeWith(BackgroundImage source) {
            if(source == null) return;
            foreach(string key in source.ViewState.Keys) if(ViewState[key] == null) ViewState[key] = source.ViewState[key];
        }
        public void Reset() { ViewState.Clear(); }
    }

    /// <summary>Base of the library's styles: a WebControls Style with per-side borders, paddings, a background image,
    /// wrapping, alignment, spacing and cursor, written as CSS by AssignToControl.</summary>
    public class AppearanceStyleBase : Style {
        Border borderLeft, borderTop, borderRight, borderBottom;
        BorderWrapper border;
        Paddings paddings;
        BackgroundImage backgroundImage;

        public AppearanceStyleBase() : base() { }

        public virtual BorderWrapper Border { get { return border ?? (border = new BorderWrapper(this)); } }
        public virtual Border BorderLeft { get { return borderLeft ?? (borderLeft = new Border()); } }
        public virtual Border BorderTop { get { return borderTop ?? (borderTop = new Border()); } }
        /// <summary>The top border's colour, style and width: the top side's own, else the style's.</summary>
        public Color GetBorderColorTop() { return borderTop != null && !borderTop.BorderColor.IsEmpty ? borderTop.BorderColor : BorderColor; }
        public BorderStyle GetBorderStyleTop() { return borderTop != null && borderTop.BorderStyle != BorderStyle.NotSet ? borderTop.BorderStyle : BorderStyle; }
        public Unit GetBorderWidthTop() { return borderTop != null && !borderTop.BorderWidth.IsEmpty ? borderTop.BorderWidth : BorderWidth; }
        public virtual Border BorderRight { get { return borderRight ?? (borderRight = new Border()); } }
        public virtual Border BorderBottom { get { return borderBottom ?? (borderBottom = new Border()); } }
        public virtual Paddings Paddings { get { return paddings ?? (paddings = new Paddings()); } }
        public virtual BackgroundImage BackgroundImage { get { return backgroundImage ?? (backgroundImage = new BackgroundImage()); } }
        /// <summary>The element's height and width, overridable by the styles of derived controls.</summary>
        public new virtual Unit Height { get { return base.Height; } set { base.Height = value; } }
        public new virtual Unit Width { get { return base.Width; } set { base.Width = value; } }

        public virtual HorizontalAlign HorizontalAlign {
            get { return (HorizontalAlign)ViewStateUtils.GetEnumProperty(ViewState, "HorizontalAlign", HorizontalAlign.NotSet); }
            set { ViewStateUtils.SetEnumProperty(ViewState, "HorizontalAlign", HorizontalAlign.NotSet, value); }
        }
        public virtual VerticalAlign VerticalAlign {
            get { return (VerticalAlign)ViewStateUtils.GetEnumProperty(ViewState, "VerticalAlign", VerticalAlign.NotSet); }
            set { ViewStateUtils.SetEnumProperty(ViewState, "VerticalAlign", VerticalAlign.NotSet, value); }
        }
        public virtual DefaultBoolean Wrap {
            get { return (DefaultBoolean)ViewStateUtils.GetEnumProperty(ViewState, "Wrap", DefaultBoolean.Default); }
            set { ViewStateUtils.SetEnumProperty(ViewState, "Wrap", DefaultBoolean.Default, value); }
        }
        public virtual string Cursor {
            get { return ViewStateUtils.GetStringProperty(ViewState, "Cursor", string.Empty); }
            set { ViewStateUtils.SetStringProperty(ViewState, "Cursor", string.Empty, value); }
        }
        public virtual Unit ImageSpacing {
            get { return ViewStateUtils.GetUnitProperty(ViewState, "ImageSpacing", Unit.Empty); }
            set { ViewStateUtils.SetUnitProperty(ViewState, "ImageSpacing", Unit.Empty, value); }
        }
        public virtual Unit Spacing {
            get { return ViewStateUtils.GetUnitProperty(ViewState, "Spacing", Unit.Empty); }
            set { ViewStateUtils.SetUnitProperty(ViewState, "Spacing", Unit.Empty, value); }
        }

        public new virtual bool IsEmpty {
            get {
                return base.IsEmpty && ViewState.Count == 0 && (paddings == null || paddings.IsEmpty) && (backgroundImage == null || backgroundImage.IsEmpty)
                    && (borderLeft == null || borderLeft.IsEmpty) && (borderTop == null || borderTop.IsEmpty)
                    && (borderRight == null || borderRight.IsEmpty) && (borderBottom == null || borderBottom.IsEmpty);
            }
        }

        public override void CopyFrom(Style style) {
            base.CopyFrom(style);
            AppearanceStyleBase source = style as AppearanceStyleBase;
            if(source == null || source == this) return;
            foreach(string key in new[] { "HorizontalAlign", "VerticalAlign", "Wrap", "Cursor", "ImageSpacing", "Spacing" })
                if(source.ViewState[key] != null) ViewState[key] = source.ViewState[key];
            if(source.paddings != null) Paddings.CopyFrom(source.paddings);
            if(source.backgroundImage != null) BackgroundImage.CopyFrom(source.backgroundImage);
            if(source.borderLeft != null) BorderLeft.CopyFrom(source.borderLeft);
            if(source.borderTop != null) BorderTop.CopyFrom(source.borderTop);
            if(source.borderRight != null) BorderRight.CopyFrom(source.borderRight);
            if(source.borderBottom != null) BorderBottom.CopyFrom(source.borderBottom);
        }
        public override void MergeWith(Style style) {
            base.MergeWith(style);
            AppearanceStyleBase source = style as AppearanceStyleBase;
            if(source == null || source == this) return;
            foreach(string key in new[] { "HorizontalAlign", "VerticalAlign", "Wrap", "Cursor", "ImageSpacing", "Spacing" })
                if(ViewState[key] == null && source.ViewState[key] != null) ViewState[key] = source.ViewState[key];
            if(source.paddings != null) Paddings.MergeWith(source.paddings);
            if(source.backgroundImage != null) BackgroundImage.MergeWith(source.backgroundImage);
            if(source.borderLeft != null) BorderLeft.MergeWith(source.borderLeft);
            if(source.borderTop != null) BorderTop.MergeWith(source.borderTop);
            if(source.borderRight != null) BorderRight.MergeWith(source.borderRight);
            if(source.borderBottom != null) BorderBottom.MergeWith(source.borderBottom);
        }
        public override void Reset() {
            base.Reset();
            if(paddings != null) paddings.Reset();
            if(backgroundImage != null) backgroundImage.Reset();
            foreach(Border b in new[] { borderLeft, borderTop, borderRight, borderBottom }) if(b != null) b.Reset();
        }
        public void Assign(AppearanceStyleBase source) { Reset(); CopyFrom(source); }

        /// <summary>A fresh style of the same type with this one's settings.</summary>
        public virtual AppearanceStyleBase Clone() {
            AppearanceStyleBase result = (AppearanceStyleBase)Activator.CreateInstance(GetType());
            result.CopyFrom(this);
            return result;
        }

        protected override void FillStyleAttributes(CssStyleCollection attributes, IUrlResolutionService urlResolver) {
            base.FillStyleAttributes(attributes, urlResolver);
            if(HorizontalAlign != HorizontalAlign.NotSet) attributes["text-align"] = HorizontalAlign.ToString().ToLowerInvariant();
            if(VerticalAlign != VerticalAlign.NotSet) attributes["vertical-align"] = VerticalAlign.ToString().ToLowerInvariant();
            if(Wrap != DefaultBoolean.Default) attributes["white-space"] = Wrap == DefaultBoolean.True ? "normal" : "nowrap";
            if(!string.IsNullOrEmpty(Cursor)) attributes["cursor"] = Cursor;
            if(paddings != null) paddings.AddToStyle(attributes);
            if(borderLeft != null) borderLeft.AddToStyle(attributes, "border-left");
            if(borderTop != null) borderTop.AddToStyle(attributes, "border-top");
            if(borderRight != null) borderRight.AddToStyle(attributes, "border-right");
            if(borderBottom != null) borderBottom.AddToStyle(attributes, "border-bottom");
            if(backgroundImage != null && !backgroundImage.IsEmpty) attributes["background-image"] = "url(" + backgroundImage.ImageUrl + ")";
        }

        /// <summary>Gives the control this style: merged into its own style and css class.</summary>
        public virtual void AssignToControl(WebControl control) {
            if(control == null) return;
            if(!string.IsNullOrEmpty(CssClass)) RenderUtils.AppendDefaultDXClassName(control, CssClass);
            CssStyleCollection css = new Style().GetStyleAttributes(null);
            FillStyleAttributes(css, null);
            foreach(string key in css.Keys) control.Style[key] = css[key];
        }
        public void AssignToControl(WebControl control, bool useBlockAlignment) { AssignToControl(control); }
        /// <summary>Gives the control this style; the scheduler's styles narrow it to a range of attributes.</summary>
        public virtual void AssignToControl(WebControl control, DevExpress.Web.ASPxScheduler.AttributesRange range) { AssignToControl(control); }
        /// <summary>Takes the font (and its colour) of another style.</summary>
        public void CopyFontFrom(AppearanceStyleBase source) { if(source == null) return; Font.CopyFrom(source.Font); if(!source.ForeColor.IsEmpty) ForeColor = source.ForeColor; }
    }

    /// <summary>The style of an element that also has hover, pressed and selected looks.</summary>
    public class AppearanceStyle : AppearanceStyleBase {
        AppearanceSelectedStyle hoverStyle, pressedStyle, selectedStyle, disabledStyle;
        public virtual AppearanceSelectedStyle HoverStyle { get { return hoverStyle ?? (hoverStyle = new AppearanceSelectedStyle()); } }
        public virtual AppearanceSelectedStyle PressedStyle { get { return pressedStyle ?? (pressedStyle = new AppearanceSelectedStyle()); } }
        public virtual AppearanceSelectedStyle SelectedStyle { get { return selectedStyle ?? (selectedStyle = new AppearanceSelectedStyle()); } }
        public virtual AppearanceSelectedStyle DisabledStyle { get { return disabledStyle ?? (disabledStyle = new AppearanceSelectedStyle()); } }
        public override bool IsEmpty {
            get { return base.IsEmpty && (hoverStyle == null || hoverStyle.IsEmpty) && (pressedStyle == null || pressedStyle.IsEmpty) && (selectedStyle == null || selectedStyle.IsEmpty); }
        }
        public override void CopyFrom(Style style) {
            base.CopyFrom(style);
            AppearanceStyle source = style as AppearanceStyle;
            if(source == null || source == this) return;
            if(source.hoverStyle != null) HoverStyle.CopyFrom(source.hoverStyle);
            if(source.pressedStyle != null) PressedStyle.CopyFrom(source.pressedStyle);
            if(source.selectedStyle != null) SelectedStyle.CopyFrom(source.selectedStyle);
            if(source.disabledStyle != null) DisabledStyle.CopyFrom(source.disabledStyle);
        }
        public override void MergeWith(Style style) {
            base.MergeWith(style);
            AppearanceStyle source = style as AppearanceStyle;
            if(source == null || source == this) return;
            if(source.hoverStyle != null) HoverStyle.MergeWith(source.hoverStyle);
            if(source.pressedStyle != null) PressedStyle.MergeWith(source.pressedStyle);
            if(source.selectedStyle != null) SelectedStyle.MergeWith(source.selectedStyle);
        }
        protected StateBag ReadOnlyViewState { get { return ViewState; } }
    }

    /// <summary>The look of an element in one state (hovered, pressed, selected).</summary>
    public class AppearanceSelectedStyle : AppearanceStyleBase { }

    /// <summary>Names a style of a style set and says how to make it.</summary>
    public class StyleInfo {
        public StyleInfo(string name, Func<AppearanceStyleBase> create) { Name = name; Create = create; }
        public string Name { get; private set; }
        public Func<AppearanceStyleBase> Create { get; private set; }
    }

    /// <summary>A named set of styles of a control; each style is created on first use from the list that PopulateStyleInfoList makes.</summary>
    public class StylesBase : PropertiesBase {
        readonly Dictionary<string, AppearanceStyleBase> styles = new Dictionary<string, AppearanceStyleBase>();
        Dictionary<string, StyleInfo> infos;

        public StylesBase(ISkinOwner owner) : base(owner as IPropertiesOwner) { SkinOwner = owner; }
        public ISkinOwner SkinOwner { get; private set; }
        public new object Owner { get { return SkinOwner; } }

        public string CssPostfix { get { return GetStringProperty("CssPostfix", string.Empty); } set { SetStringProperty("CssPostfix", string.Empty, value); } }

        protected virtual void PopulateStyleInfoList(List<StyleInfo> list) { }

        Dictionary<string, StyleInfo> Infos {
            get {
                if(infos == null) {
                    List<StyleInfo> list = new List<StyleInfo>();
                    PopulateStyleInfoList(list);
                    infos = new Dictionary<string, StyleInfo>();
                    foreach(StyleInfo info in list) infos[info.Name] = info;
                }
                return infos;
            }
        }

        /// <summary>The style of that name, made on first use; null when the set has no such style.</summary>
        public AppearanceStyleBase GetStyle(string name) {
            AppearanceStyleBase style;
            if(!styles.TryGetValue(name, out style)) {
                StyleInfo info;
                if(!Infos.TryGetValue(name, out info)) return null;
                style = info.Create();
                styles[name] = style;
            }
            return style;
        }
        public IEnumerable<string> GetStyleNames() { return Infos.Keys; }
        /// <summary>A new, unshared style of the kind that the set makes under that name; a blank style for an unknown name.</summary>
        protected internal AppearanceStyleBase CreateStyleByName(string name) {
            StyleInfo info;
            return Infos.TryGetValue(name, out info) ? info.Create() : new AppearanceStyleBase();
        }

        public virtual void CopyFrom(StylesBase source) {
            if(source == null || source == this) return;
            foreach(string key in source.ViewState.Keys) ViewState[key] = source.ViewState[key];
            foreach(KeyValuePair<string, AppearanceStyleBase> pair in source.styles) {
                AppearanceStyleBase target = GetStyle(pair.Key);
                if(target != null) target.CopyFrom(pair.Value);
            }
        }
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            CopyFrom(source as StylesBase);
        }
        public bool IsEmpty {
            get {
                foreach(AppearanceStyleBase style in styles.Values) if(!style.IsEmpty) return false;
                return ViewState.Count == 0;
            }
        }
        protected override IStateManager[] GetStateManagedObjects() {
            List<IStateManager> list = new List<IStateManager>();
            foreach(string name in Infos.Keys) list.Add(GetStyle(name));
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), list.ToArray());
        }
    }

    public class ButtonStyle : AppearanceStyle { }

    /// <summary>The styles of a button: its face and its focus rectangle.</summary>
    public class ButtonControlStyles : StylesBase {
        public ButtonControlStyles(ISkinOwner owner) : base(owner) { }
        public ButtonStyle Style { get { return (ButtonStyle)GetStyle("Style"); } }
        public AppearanceStyleBase FocusRectStyle { get { return GetStyle("FocusRectStyle"); } }
        protected override void PopulateStyleInfoList(List<StyleInfo> list) {
            base.PopulateStyleInfoList(list);
            list.Add(new StyleInfo("Style", () => new ButtonStyle()));
            list.Add(new StyleInfo("FocusRectStyle", () => new AppearanceStyleBase()));
        }
    }

    public class PopupWindowFooterStyle : AppearanceStyle { }
    public class PopupControlModalBackgroundStyle : AppearanceStyleBase {
        public Unit Opacity { get { return ViewStateUtils.GetUnitProperty(ViewState, "Opacity", Unit.Empty); } set { ViewStateUtils.SetUnitProperty(ViewState, "Opacity", Unit.Empty, value); } }
    }
    public class GridViewPopupMainAreaStyle : AppearanceStyleBase { }

    /// <summary>The styles of one popup of a grid: the window, its header, content, footer and modal background.</summary>
    public class GridPopupControlStyle : StylesBase {
        public GridPopupControlStyle(ISkinOwner owner) : base(owner) { }
        public AppearanceStyle PopupControl { get { return (AppearanceStyle)GetStyle("PopupControl"); } }
        public AppearanceStyle Header { get { return (AppearanceStyle)GetStyle("Header"); } }
        public AppearanceStyle Content { get { return (AppearanceStyle)GetStyle("Content"); } }
        public PopupWindowFooterStyle Footer { get { return (PopupWindowFooterStyle)GetStyle("Footer"); } }
        public PopupControlModalBackgroundStyle ModalBackground { get { return (PopupControlModalBackgroundStyle)GetStyle("ModalBackground"); } }
        public AppearanceStyleBase MainArea { get { return GetStyle("MainArea"); } }
        protected override void PopulateStyleInfoList(List<StyleInfo> list) {
            base.PopulateStyleInfoList(list);
            list.Add(new StyleInfo("PopupControl", () => new AppearanceStyle()));
            list.Add(new StyleInfo("Header", () => new AppearanceStyle()));
            list.Add(new StyleInfo("Content", () => new AppearanceStyle()));
            list.Add(new StyleInfo("Footer", () => new PopupWindowFooterStyle()));
            list.Add(new StyleInfo("ModalBackground", () => new PopupControlModalBackgroundStyle()));
        }
    }

    public class GridFilterBuilderPopupStyle : GridPopupControlStyle {
        public GridFilterBuilderPopupStyle(ISkinOwner owner) : base(owner) { }
        public AppearanceStyle ButtonPanel { get { return (AppearanceStyle)GetStyle("ButtonPanel"); } }
        protected override void PopulateStyleInfoList(List<StyleInfo> list) {
            base.PopulateStyleInfoList(list);
            list.Add(new StyleInfo("ButtonPanel", () => new AppearanceStyle()));
        }
    }

    /// <summary>The button panel of a header filter: the panel and its OK/Cancel buttons.</summary>
    public class HeaderFilterButtonPanelStyles : StylesBase {
        public HeaderFilterButtonPanelStyles(ISkinOwner owner) : base(owner) { }
        public AppearanceStyle ButtonPanel { get { return (AppearanceStyle)GetStyle("ButtonPanel"); } }
        public ButtonStyle Button { get { return (ButtonStyle)GetStyle("Button"); } }
        protected override void PopulateStyleInfoList(List<StyleInfo> list) {
            base.PopulateStyleInfoList(list);
            list.Add(new StyleInfo("ButtonPanel", () => new AppearanceStyle()));
            list.Add(new StyleInfo("Button", () => new ButtonStyle()));
        }
    }

    public class GridHeaderFilterPopupStyle : GridPopupControlStyle {
        HeaderFilterButtonPanelStyles buttonPanel;
        public GridHeaderFilterPopupStyle(ISkinOwner owner) : base(owner) { }
        public HeaderFilterButtonPanelStyles ButtonPanel { get { return buttonPanel ?? (buttonPanel = new HeaderFilterButtonPanelStyles(SkinOwner)); } }
        protected override IStateManager[] GetStateManagedObjects() {
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), ButtonPanel);
        }
    }

    /// <summary>The styles of all popups of a grid; each is made by its Create method.</summary>
    public class GridPopupControlStyles : PropertiesBase {
        GridPopupControlStyle common, editForm, customizationWindow;
        GridFilterBuilderPopupStyle filterBuilder;
        GridHeaderFilterPopupStyle headerFilter;
        public GridPopupControlStyles(ISkinOwner owner) : base(owner as IPropertiesOwner) { SkinOwner = owner; }
        public ISkinOwner SkinOwner { get; private set; }
        public new object Owner { get { return SkinOwner; } }
        public GridPopupControlStyle Common { get { return common ?? (common = CreateCommonStyle()); } }
        public GridPopupControlStyle EditForm { get { return editForm ?? (editForm = CreateEditFormStyle()); } }
        public GridPopupControlStyle CustomizationWindow { get { return customizationWindow ?? (customizationWindow = CreateCustomizationWindowStyle()); } }
        public GridFilterBuilderPopupStyle FilterBuilder { get { return filterBuilder ?? (filterBuilder = CreateFilterBuilderStyle()); } }
        public GridHeaderFilterPopupStyle HeaderFilter { get { return headerFilter ?? (headerFilter = CreateHeaderFilterStyle()); } }
        protected virtual GridPopupControlStyle CreateCommonStyle() { return new GridPopupControlStyle(SkinOwner); }
        protected virtual GridPopupControlStyle CreateEditFormStyle() { return new GridPopupControlStyle(SkinOwner); }
        protected virtual GridPopupControlStyle CreateCustomizationWindowStyle() { return new GridPopupControlStyle(SkinOwner); }
        protected virtual GridFilterBuilderPopupStyle CreateFilterBuilderStyle() { return new GridFilterBuilderPopupStyle(SkinOwner); }
        protected virtual GridHeaderFilterPopupStyle CreateHeaderFilterStyle() { return new GridHeaderFilterPopupStyle(SkinOwner); }
        public void CopyFrom(GridPopupControlStyles source) {
            if(source == null) return;
            Common.CopyFrom(source.Common);
            EditForm.CopyFrom(source.EditForm);
            CustomizationWindow.CopyFrom(source.CustomizationWindow);
            FilterBuilder.CopyFrom(source.FilterBuilder);
            HeaderFilter.CopyFrom(source.HeaderFilter);
        }
        protected override IStateManager[] GetStateManagedObjects() {
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), Common, EditForm, CustomizationWindow, FilterBuilder, HeaderFilter);
        }
    }
}
