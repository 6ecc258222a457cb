// Stand-in for the web-controls library's smaller pieces that fragment 053's Bootstrap classes derive from (written from 053's callers): popup command arguments and window, the label editor and its render control, the list-edit display control, simple spin buttons, the scheduler's tooltip options, the custom web-resource handler hook.
using System;
using System.Collections.Generic;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Internal;

namespace DevExpress.Utils {
    /// <summary>A function of one argument (the library's own delegate name).</summary>
    public delegate TResult Function<T, TResult>(T arg);
}
namespace DevExpress.Data.Internal { internal static class DataInternalNamespace { } }
namespace DevExpress.Internal { internal static class InternalNamespace { } }
namespace DevExpress.Utils.Zip { internal static class ZipNamespace { } }

namespace DevExpress.Web {
    /// <summary>A window of a popup control: its name, header and text.</summary>
    public partial class PopupWindow : CollectionItem {
        public PopupWindow() { }
        public PopupWindow(string text) { Text = text; }
        public string Name { get { return GetStringProperty("Name", string.Empty); } set { SetStringProperty("Name", string.Empty, value); } }
        public string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
        public string HeaderText { get { return GetStringProperty("HeaderText", string.Empty); } set { SetStringProperty("HeaderText", string.Empty, value); } }
        protected override string GetDisplayText() { return string.IsNullOrEmpty(Name) ? base.GetDisplayText() : Name; }
    }
    /// <summary>A command raised by a control inside a popup control: the control and its command.</summary>
    public class PopupControlCommandEventArgs : CommandEventArgs {
        public PopupControlCommandEventArgs(object commandSource, CommandEventArgs originalArgs) : base(originalArgs) { CommandSource = commandSource; }
        public object CommandSource { get; private set; }
    }

    /// <summary>Spin buttons of an editor (increment, decrement and the large steps), their images, side and width.</summary>
    public class SimpleSpinButtons : SpinButtons {
        public SimpleSpinButtons() { }
        public SimpleSpinButtons(IWebControlObject owner) : base(owner) { }
    }

    /// <summary>A label editor: a label element with the editor's text, drawn by the control that CreateMainControl makes.</summary>
    public partial class ASPxLabel : ASPxEditBase {
        public ASPxLabel() { }
        public string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
        public string AssociatedControlID { get { return GetStringProperty("AssociatedControlID", string.Empty); } set { SetStringProperty("AssociatedControlID", string.Empty, value); } }
        public bool ClientVisible { get { return GetBoolProperty("ClientVisible", true); } set { SetBoolProperty("ClientVisible", true, value); } }
        public bool IsClientVisible() { return ClientVisible; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Span; } }
        protected override void AddAttributesToRender(HtmlTextWriter writer) { }
        protected virtual LabelEditControl CreateMainControl() { return new LabelEditControl(this); }
        /// <summary>Whether the editor draws a caption cell of its own beside the label.</summary>
        protected virtual bool IsCaptionCellRequired() { return false; }
        protected override void CreateControlHierarchy() { Controls.Add(CreateMainControl()); }
    }
    /// <summary>The label element of a label editor: the editor's text, linked to its associated control.</summary>
    public class LabelEditControl : ASPxInternalWebControl {
        public LabelEditControl(ASPxLabel edit) { Edit = edit; }
        protected ASPxLabel Edit { get; private set; }
        protected WebControl Label { get; private set; }
        protected LiteralControl TextControl { get; private set; }
        protected string Text { get { return Edit.HtmlEncode(Edit.Text); } }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Span; } }
        protected override void ClearControlFields() { Label = null; TextControl = null; }
        protected override void CreateControlHierarchy() {
            Label = new WebControl(HtmlTextWriterTag.Label);
            TextControl = new LiteralControl();
            Label.Controls.Add(TextControl);
            Controls.Add(Label);
        }
        protected override void PrepareControlHierarchy() {
            if(!string.IsNullOrEmpty(Edit.AssociatedControlID)) Label.Attributes["for"] = Edit.AssociatedControlID;
            RenderUtils.SetVisibility(Label, Edit.IsClientVisible(), true);
            TextControl.Text = Text;
        }
    }

    /// <summary>How a list editor shows its selected item where it is not edited: the item's image and text.</summary>
    public class ListEditDisplayControl : ASPxInternalWebControl {
        readonly ImageProperties imageProperties = new ImageProperties();
        public ListEditDisplayControl() { }
        public string Text { get; set; } = string.Empty;
        public ImageProperties ImageProperties { get { return imageProperties; } }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Span; } }
        protected override void CreateControlHierarchy() { Controls.Add(new LiteralControl(Text)); }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>A hook through which an assembly adds named handlers that answer the web-resource handler's requests.</summary>
    public interface ICustomWebResourceHandlerProvider {
        void RegisterCustomWebResourceHandlers(Dictionary<string, Function<string, string>> handlers);
    }
    /// <summary>The web controls' settings from the application's configuration.</summary>
    public static class ConfigurationSettings {
        /// <summary>Whether the controls check that the external scripts they need are referenced (the appSetting "DXCheckReferencesToExternalScripts").</summary>
        public static bool CheckReferencesToExternalScripts {
            get {
                string value = System.Configuration.ConfigurationManager.AppSettings["DXCheckReferencesToExternalScripts"];
                return string.Equals(value, "true", StringComparison.OrdinalIgnoreCase);
            }
        }
    }
}

namespace DevExpress.Web.ASPxScheduler {
    /// <summary>The corner of a tooltip that points at its element.</summary>
    public enum ToolTipCornerType { None, Rounded, Square }
    /// <summary>When an appointment's tooltip shows.</summary>
    public enum AppointmentToolTipMode { Hint, OnClick, Hidden }
    /// <summary>The scheduler's tooltips: the selection, appointment and drag tooltips, their templates' urls and corners.</summary>
    public class ASPxSchedulerOptionsToolTips : PropertiesBase {
        public ASPxSchedulerOptionsToolTips() { }
        public string SelectionToolTipUrl { get { return GetStringProperty("SelectionToolTipUrl", string.Empty); } set { SetStringProperty("SelectionToolTipUrl", string.Empty, value); } }
        public string AppointmentToolTipUrl { get { return GetStringProperty("AppointmentToolTipUrl", string.Empty); } set { SetStringProperty("AppointmentToolTipUrl", string.Empty, value); } }
        public string AppointmentDragToolTipUrl { get { return GetStringProperty("AppointmentDragToolTipUrl", string.Empty); } set { SetStringProperty("AppointmentDragToolTipUrl", string.Empty, value); } }
        public ToolTipCornerType SelectionToolTipCornerType { get { return GetEnumProperty("SelectionToolTipCornerType", ToolTipCornerType.Rounded); } set { SetEnumProperty("SelectionToolTipCornerType", ToolTipCornerType.Rounded, value); } }
        public ToolTipCornerType AppointmentToolTipCornerType { get { return GetEnumProperty("AppointmentToolTipCornerType", ToolTipCornerType.Rounded); } set { SetEnumProperty("AppointmentToolTipCornerType", ToolTipCornerType.Rounded, value); } }
        public ToolTipCornerType AppointmentDragToolTipCornerType { get { return GetEnumProperty("AppointmentDragToolTipCornerType", ToolTipCornerType.Rounded); } set { SetEnumProperty("AppointmentDragToolTipCornerType", ToolTipCornerType.Rounded, value); } }
        public bool ShowSelectionToolTip { get { return GetBoolProperty("ShowSelectionToolTip", true); } set { SetBoolProperty("ShowSelectionToolTip", true, value); } }
        public bool ShowAppointmentToolTip { get { return GetBoolProperty("ShowAppointmentToolTip", true); } set { SetBoolProperty("ShowAppointmentToolTip", true, value); } }
        public AppointmentToolTipMode AppointmentToolTipMode { get { return GetEnumProperty("AppointmentToolTipMode", AppointmentToolTipMode.Hint); } set { SetEnumProperty("AppointmentToolTipMode", AppointmentToolTipMode.Hint, value); } }
    }
}

namespace DevExpress.Web {
    public partial class ASPxWebControl {
        /// <summary>Whether every control checks that the external scripts it needs are referenced (set once for the application).</summary>
        public static bool GlobalCheckReferencesToExternalScripts { get; set; }
    }
}

namespace DevExpress.Utils.Attributes { internal static class AttributesNamespace { } }
namespace DevExpress.Web.Internal.DataFormatters { internal static class DataFormattersNamespace { } }

namespace DevExpress.Web.Private { internal static class PrivateNamespace { } }

namespace DevExpress.Web.Rendering {
    using DevExpress.Web;
    using System.Web.UI.WebControls;
    /// <summary>The render side of a grid view: where a column's cells align.</summary>
    public partial class GridViewRenderHelper : GridRenderHelper {
        public GridViewRenderHelper(ASPxGridView grid) : base(grid) { }
        public new ASPxGridView Grid { get { return (ASPxGridView)base.Grid; } }
        /// <summary>The alignment of a column's display control; the stand-in's columns carry no alignment of their own, so NotSet leaves the browser's default.</summary>
        public virtual HorizontalAlign GetColumnDisplayControlDefaultAlignment(GridViewDataColumn column) {
            return HorizontalAlign.NotSet;
        }
    }
}

namespace DevExpress.Web {
    /// <summary>A column of a multi-column list box: the data field it shows, its caption and width.</summary>
    public class ListBoxColumn : CollectionItem {
        public ListBoxColumn() { }
        public ListBoxColumn(string fieldName) : this(fieldName, string.Empty, Unit.Empty) { }
        public ListBoxColumn(string fieldName, string caption) : this(fieldName, caption, Unit.Empty) { }
        public ListBoxColumn(string fieldName, string caption, Unit width) { FieldName = fieldName; Caption = caption; Width = width; }
        public string FieldName { get { return GetStringProperty("FieldName", string.Empty); } set { SetStringProperty("FieldName", string.Empty, value); } }
        public string Caption { get { return GetStringProperty("Caption", string.Empty); } set { SetStringProperty("Caption", string.Empty, value); } }
        public Unit Width { get { return GetUnitProperty("Width", Unit.Empty); } set { SetUnitProperty("Width", Unit.Empty, value); } }
        public bool Visible { get { return GetBoolProperty("Visible", true); } set { SetBoolProperty("Visible", true, value); } }
        /// <summary>The caption, or the field name when no caption is set.</summary>
        public string GetCaption() { return string.IsNullOrEmpty(Caption) ? FieldName : Caption; }
        protected override string GetDisplayText() { return GetCaption(); }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            ListBoxColumn column = source as ListBoxColumn;
            if(column == null) return;
            FieldName = column.FieldName; Caption = column.Caption; Width = column.Width; Visible = column.Visible;
        }
    }
    /// <summary>The columns of a list box; the derived collection makes its own column type.</summary>
    public class ListBoxColumnCollection : Collection<ListBoxColumn> {
        public ListBoxColumnCollection(IWebControlObject owner) : base(owner) { }
        protected virtual ListBoxColumn CreateColumn() { return new ListBoxColumn(); }
        protected virtual ListBoxColumn CreateColumn(string fieldName, string caption, Unit width) { return new ListBoxColumn(fieldName, caption, width); }
        protected override Type GetKnownType() { return typeof(ListBoxColumn); }
        public new ListBoxColumn Add() { ListBoxColumn column = CreateColumn(); Add(column); return column; }
        public ListBoxColumn Add(string fieldName) { return Add(fieldName, string.Empty, Unit.Empty); }
        public ListBoxColumn Add(string fieldName, string caption) { return Add(fieldName, caption, Unit.Empty); }
        public ListBoxColumn Add(string fieldName, string caption, Unit width) {
            ListBoxColumn column = CreateColumn(fieldName, caption, width);
            column.Caption = caption;
            column.Width = width;
            Add(column);
            return column;
        }
        /// <summary>The column that shows the given field, or null.</summary>
        public ListBoxColumn FindByFieldName(string fieldName) { return Find(c => c.FieldName == fieldName); }
    }
}
