// Stand-in for the web-controls library's editors: the editor property classes that columns hold, the editor control base
// that they create (a plain input rendered by System.Web), image properties and the editor-related enums.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    public enum EditorInplaceMode { None, StandAlone, Inplace, EditForm, Inline }
    public enum AutoBoolean { Auto, True, False }
    public enum PopupHorizontalAlign { NotSet, LeftSides, RightSides, Center, OutsideLeft, OutsideRight, WindowCenter }
    public enum PopupVerticalAlign { NotSet, TopSides, BottomSides, Middle, Above, Below, WindowCenter }
    public enum ColumnResizeMode { Disabled, Control, NextColumn }
    public enum ResizingMode { Live, Postponed }
    public enum ColumnFilterMode { Value, DisplayText }
    public enum AutoFilterCondition { Default, BeginsWith, EndsWith, Contains, DoesNotContain, Equals, Less, LessOrEqual, Greater, GreaterOrEqual, NotEqual, Like }
    public enum GridViewAutoFilterEventKind { CreateCriteria, ExtractDisplayText }
    public enum GridViewFilterRowMode { Auto, OnClick }
    public enum GetDataSourceParametersMode { Insert, Update, Delete }
    public enum ButtonType { Link, Button, Image }

    /// <summary>A picture with its size and alternate text.</summary>
    public partial class ImageProperties : ImagePropertiesBase {
        public ImageProperties() { }
        public ImageProperties(IPropertiesOwner owner) : base(owner) { }
        public ImageProperties(string url) { Url = url; }
        public string Url { get { return GetStringProperty("Url", string.Empty); } set { SetStringProperty("Url", string.Empty, value); } }
        public string AlternateText { get { return GetStringProperty("AlternateText", string.Empty); } set { SetStringProperty("AlternateText", string.Empty, value); } }
        public string ToolTip { get { return GetStringProperty("ToolTip", string.Empty); } set { SetStringProperty("ToolTip", string.Empty, value); } }
        public Unit Width { get { return GetUnitProperty("Width", Unit.Empty); } set { SetUnitProperty("Width", Unit.Empty, value); } }
        public Unit Height { get { return GetUnitProperty("Height", Unit.Empty); } set { SetUnitProperty("Height", Unit.Empty, value); } }
        public bool IsEmpty { get { return string.IsNullOrEmpty(Url); } }
        public override void Assign(PropertiesBase source) {
            ViewState.Clear();
            base.Assign(source);
        }
    }

    /// <summary>What an editor is made for: its value, the value's type, the images and styles of the owner, and the mode.</summary>
    public class CreateEditControlArgs {
        public CreateEditControlArgs(object editValue, Type dataType, object images, object styles, ISkinOwner skinOwner, EditorInplaceMode inplaceMode, bool allowEditorSizeRecalc) {
            EditValue = editValue; DataType = dataType; Images = images; Styles = styles; SkinOwner = skinOwner; InplaceMode = inplaceMode; AllowEditorSizeRecalc = allowEditorSizeRecalc;
        }
        public object EditValue { get; private set; }
        public Type DataType { get; private set; }
        public object Images { get; private set; }
        public object Styles { get; private set; }
        public ISkinOwner SkinOwner { get; private set; }
        public EditorInplaceMode InplaceMode { get; private set; }
        public bool AllowEditorSizeRecalc { get; private set; }
    }

    /// <summary>The settings of an editor that a column or form creates; CreateEdit makes the editor control.</summary>
    public partial class EditPropertiesBase : PropertiesBase {
        public EditPropertiesBase() { }
        public EditPropertiesBase(IPropertiesOwner owner) : base(owner) { }
        public string DisplayFormatString { get { return GetStringProperty("DisplayFormatString", string.Empty); } set { SetStringProperty("DisplayFormatString", string.Empty, value ?? string.Empty); } }
        public string NullDisplayText { get { return GetStringProperty("NullDisplayText", string.Empty); } set { SetStringProperty("NullDisplayText", string.Empty, value); } }
        public bool EncodeHtml { get { return GetBoolProperty("EncodeHtml", true); } set { SetBoolProperty("EncodeHtml", true, value); } }

        /// <summary>The value as text, through DisplayFormatString.</summary>
        public virtual string GetDisplayText(object value) {
            if(value == null || value is DBNull) return NullDisplayText;
            if(string.IsNullOrEmpty(DisplayFormatString)) return Convert.ToString(value, CultureInfo.CurrentCulture);
            return string.Format(CultureInfo.CurrentCulture, DisplayFormatString.Contains("{") ? DisplayFormatString : "{0:" + DisplayFormatString + "}", value);
        }
        /// <summary>
        /// Properties classes that do not override this, such as the date, combo box and spin
        /// settings, all get a plain text editor here, unlike the library, where each properties
        /// class creates its own matching editor control.
        /// </summary>
        protected virtual ASPxEditBase CreateEditInstance() { return new ASPxTextBoxEdit(); }
        /// <summary>An editor control with these settings and the value of the arguments.</summary>
        public ASPxEditBase CreateEdit(CreateEditControlArgs args) {
            ASPxEditBase editor = CreateEditInstance();
            editor.Properties = this;
            editor.Value = args != null ? args.EditValue : null;
            ASPxEdit edit = editor as ASPxEdit;
            if(edit != null && args != null) edit.InplaceMode = args.InplaceMode;
            return editor;
        }
        public override void Assign(PropertiesBase source) {
            ViewState.Clear();
            base.Assign(source);
        }
    }

    public partial class TextEditProperties : EditPropertiesBase {
        public TextEditProperties() { }
        public TextEditProperties(IPropertiesOwner owner) : base(owner) { }
        public int MaxLength { get { return GetIntProperty("MaxLength", 0); } set { SetIntProperty("MaxLength", 0, value); } }
        public string NullText { get { return GetStringProperty("NullText", string.Empty); } set { SetStringProperty("NullText", string.Empty, value); } }
    }
    public class TextBoxProperties : TextEditProperties {
        public TextBoxProperties() { }
        public TextBoxProperties(IPropertiesOwner owner) : base(owner) { }
    }
    public partial class MemoProperties : TextEditProperties {
        public MemoProperties() { }
        public MemoProperties(IPropertiesOwner owner) : base(owner) { }
        public int Rows { get { return GetIntProperty("Rows", 0); } set { SetIntProperty("Rows", 0, value); } }
        protected override ASPxEditBase CreateEditInstance() { return new ASPxTextBoxEdit { TextMode = TextBoxMode.MultiLine }; }
    }
    public partial class ButtonEditProperties : TextBoxProperties {
        public ButtonEditProperties() { }
        public ButtonEditProperties(IPropertiesOwner owner) : base(owner) { }
    }
    public partial class DropDownEditProperties : ButtonEditProperties {
        public DropDownEditProperties() { }
        public DropDownEditProperties(IPropertiesOwner owner) : base(owner) { }
    }
    public partial class DateEditProperties : DropDownEditProperties {
        public DateEditProperties() { }
        public DateEditProperties(IPropertiesOwner owner) : base(owner) { }
        public string EditFormatString { get { return GetStringProperty("EditFormatString", string.Empty); } set { SetStringProperty("EditFormatString", string.Empty, value); } }
        public override string GetDisplayText(object value) {
            if(value is DateTime && string.IsNullOrEmpty(DisplayFormatString)) return ((DateTime)value).ToString("d", CultureInfo.CurrentCulture);
            return base.GetDisplayText(value);
        }
    }
    public partial class ComboBoxProperties : DropDownEditProperties {
        public ComboBoxProperties() { }
        public ComboBoxProperties(IPropertiesOwner owner) : base(owner) { }
        public string TextField { get { return GetStringProperty("TextField", string.Empty); } set { SetStringProperty("TextField", string.Empty, value); } }
        public string ValueField { get { return GetStringProperty("ValueField", string.Empty); } set { SetStringProperty("ValueField", string.Empty, value); } }
    }
    public partial class TokenBoxProperties : ComboBoxProperties {
        public TokenBoxProperties() { }
        public TokenBoxProperties(IPropertiesOwner owner) : base(owner) { }
    }
    public class ColorEditProperties : DropDownEditProperties {
        public ColorEditProperties() { }
        public ColorEditProperties(IPropertiesOwner owner) : base(owner) { }
    }
    public partial class SpinEditProperties : ButtonEditProperties {
        public SpinEditProperties() { }
        public SpinEditProperties(IPropertiesOwner owner) : base(owner) { }
        public decimal MinValue { get { return GetDecimalProperty("MinValue", 0m); } set { SetDecimalProperty("MinValue", 0m, value); } }
        public decimal MaxValue { get { return GetDecimalProperty("MaxValue", 0m); } set { SetDecimalProperty("MaxValue", 0m, value); } }
    }
    public partial class TimeEditProperties : ButtonEditProperties {
        public TimeEditProperties() { }
        public TimeEditProperties(IPropertiesOwner owner) : base(owner) { }
    }
    public partial class CheckBoxProperties : EditPropertiesBase {
        public CheckBoxProperties() { }
        public CheckBoxProperties(IPropertiesOwner owner) : base(owner) { }
        protected override ASPxEditBase CreateEditInstance() { return new ASPxCheckBoxEdit(); }
    }
    public class HyperLinkProperties : EditPropertiesBase {
        public HyperLinkProperties() { }
        public HyperLinkProperties(IPropertiesOwner owner) : base(owner) { }
        public string NavigateUrlFormatString { get { return GetStringProperty("NavigateUrlFormatString", "{0}"); } set { SetStringProperty("NavigateUrlFormatString", "{0}", value); } }
    }
    public class ImageEditPropertiesBase : EditPropertiesBase {
        public ImageEditPropertiesBase() { }
        public ImageEditPropertiesBase(IPropertiesOwner owner) : base(owner) { }
    }
    public class ImageEditProperties : ImageEditPropertiesBase {
        public ImageEditProperties() { }
        public ImageEditProperties(IPropertiesOwner owner) : base(owner) { }
    }
    public partial class BinaryImageEditProperties : ImageEditPropertiesBase {
        public BinaryImageEditProperties() { }
        public BinaryImageEditProperties(IPropertiesOwner owner) : base(owner) { }
    }
    public partial class ProgressBarProperties : EditPropertiesBase {
        public ProgressBarProperties() { }
        public ProgressBarProperties(IPropertiesOwner owner) : base(owner) { }
        public decimal Minimum { get { return GetDecimalProperty("Minimum", 0m); } set { SetDecimalProperty("Minimum", 0m, value); } }
        public decimal Maximum { get { return GetDecimalProperty("Maximum", 100m); } set { SetDecimalProperty("Maximum", 100m, value); } }
    }

    /// <summary>Base of the editor controls: a value shown through its properties.</summary>
    public partial class ASPxEditBase : ASPxWebControl {
        EditPropertiesBase properties;
        /// <summary>The editor's settings: the ones set, else those CreateProperties makes (none for the plain editor).</summary>
        public EditPropertiesBase Properties { get { return properties ?? (properties = CreateProperties()); } set { properties = value; } }
        protected virtual EditPropertiesBase CreateProperties() { return null; }
        public virtual object Value {
            get { return GetObjectProperty("Value", null); }
            set { SetObjectProperty("Value", null, value); }
        }
        /// <summary>
        /// The editor renders as one plain input with a name and its display text as the value,
        /// unlike the library's editors, which render their own richer markup and a client-side
        /// object.
        /// </summary>
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Input; } }
        protected override void AddAttributesToRender(HtmlTextWriter writer) {
            base.AddAttributesToRender(writer);
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID);
            writer.AddAttribute(HtmlTextWriterAttribute.Value, Properties != null ? Properties.GetDisplayText(Value) : Convert.ToString(Value, CultureInfo.CurrentCulture));
        }
    }
    /// <summary>A text editor: an input (or a textarea in multi-line mode).</summary>
    public class ASPxTextBoxEdit : ASPxEditBase {
        public TextBoxMode TextMode { get; set; }
        protected override HtmlTextWriterTag TagKey { get { return TextMode == TextBoxMode.MultiLine ? HtmlTextWriterTag.Textarea : HtmlTextWriterTag.Input; } }
        protected override void AddAttributesToRender(HtmlTextWriter writer) {
            // In multi-line mode only the name attribute is written and the base attributes such
            // as the id and styles are skipped; the text goes into the element body through
            // CreateControlHierarchy.
            if(TextMode == TextBoxMode.MultiLine) { writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID); return; }
            writer.AddAttribute(HtmlTextWriterAttribute.Type, "text");
            base.AddAttributesToRender(writer);
        }
        protected override void CreateControlHierarchy() {
            if(TextMode == TextBoxMode.MultiLine) Controls.Add(new LiteralControl(System.Web.HttpUtility.HtmlEncode(Properties != null ? Properties.GetDisplayText(Value) : Convert.ToString(Value))));
        }
    }
    /// <summary>A check box editor.</summary>
    public class ASPxCheckBoxEdit : ASPxEditBase {
        /// <summary>
        /// The check box is a bare checkbox input without the base attributes, checked only when
        /// Value is the boolean true, unlike the library's check box, which renders its own markup
        /// and a client-side object.
        /// </summary>
        protected override void AddAttributesToRender(HtmlTextWriter writer) {
            writer.AddAttribute(HtmlTextWriterAttribute.Type, "checkbox");
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID);
            if(Value is bool && (bool)Value) writer.AddAttribute(HtmlTextWriterAttribute.Checked, "checked");
        }
    }

    /// <summary>Something that can find the id of the date editor that a date-range editor is linked to.</summary>
    public interface IDateEditIDResolver {
        string GetDateEditIdByDataItemName(string dataItemName);
        string[] GetPossibleDataItemNames();
    }
}
