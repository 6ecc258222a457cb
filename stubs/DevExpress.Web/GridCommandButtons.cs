// Stand-in for the web-controls library's grid base and its command-button parts (the button's event arguments, the click-handler arguments and the button control with its command/custom adapters), written from fragment 053's callers.
using System;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    /// <summary>The base of the grid controls (grid view, card view).</summary>
    public partial class ASPxGridBase : ASPxWebControl {
        public ASPxGridBase() { }
        /// <summary>The client-side call that performs a command button's action for a row.</summary>
        protected internal virtual string GetCommandButtonClickScript(string command, object[] args) {
            return string.Format("ASPx.GVCommand('{0}','{1}',{2})", ClientID, command, HtmlConvertor.ToJSON(args ?? new object[0]));
        }
    }

    /// <summary>What a command button of a grid row will be: its kind, row, text, image, styles, and whether it is visible and enabled.</summary>
    public class ASPxGridCommandButtonEventArgs : EventArgs {
        public ASPxGridCommandButtonEventArgs(GridCommandButtonType buttonType, string text, ImageProperties image, ButtonControlStyles styles, int visibleIndex, bool isEditingRow, GridCommandButtonRenderMode renderMode) {
            ButtonType = buttonType; Text = text; Image = image; Styles = styles; VisibleIndex = visibleIndex; IsEditingRow = isEditingRow; RenderMode = renderMode;
            Visible = true; Enabled = true;
        }
        public GridCommandButtonType ButtonType { get; private set; }
        public string Text { get; set; }
        public ImageProperties Image { get; private set; }
        public ButtonControlStyles Styles { get; private set; }
        public int VisibleIndex { get; private set; }
        public bool IsEditingRow { get; private set; }
        public GridCommandButtonRenderMode RenderMode { get; set; }
        public bool Visible { get; set; }
        public bool Enabled { get; set; }
    }
    /// <summary>What a custom button of a grid row will be: its id, row, text, and whether it is visible and enabled.</summary>
    public class ASPxGridCustomCommandButtonEventArgs : EventArgs {
        public ASPxGridCustomCommandButtonEventArgs(string buttonID, string text, int visibleIndex, bool isEditingRow) {
            ButtonID = buttonID; Text = text; VisibleIndex = visibleIndex; IsEditingRow = isEditingRow;
            Visible = true; Enabled = true;
        }
        public string ButtonID { get; private set; }
        public string Text { get; set; }
        public int VisibleIndex { get; private set; }
        public bool IsEditingRow { get; private set; }
        public bool Visible { get; set; }
        public bool Enabled { get; set; }
    }
}

namespace DevExpress.Web.Rendering {
    using DevExpress.Web;

    /// <summary>The arguments a command button's click sends to the grid, from the button's id and row.</summary>
    public delegate object[] GetCommandColumnButtonClickHandlerArgs(string id, int visibleIndex);

    /// <summary>A command or custom button of a grid row: a link (or button) with the button's text whose click runs the grid's command.</summary>
    public class GridCommandColumnButtonControl : ASPxInternalWebControl {
        readonly GetCommandColumnButtonClickHandlerArgs getClickHandlerArgs;
        public GridCommandColumnButtonControl(ASPxGridCommandButtonEventArgs args, ASPxGridBase grid, GetCommandColumnButtonClickHandlerArgs getClickHandlerArgs, bool postponeClick)
            : this(new CommandButtonAdapter(args), grid, getClickHandlerArgs, postponeClick) { }
        public GridCommandColumnButtonControl(ASPxGridCustomCommandButtonEventArgs args, ASPxGridBase grid, GetCommandColumnButtonClickHandlerArgs getClickHandlerArgs, bool postponeClick)
            : this(new CustomButtonAdapter(args), grid, getClickHandlerArgs, postponeClick) { }
        GridCommandColumnButtonControl(ButtonAdapter adapter, ASPxGridBase grid, GetCommandColumnButtonClickHandlerArgs getClickHandlerArgs, bool postponeClick) {
            AdapterInstance = adapter; Grid = grid; this.getClickHandlerArgs = getClickHandlerArgs; PostponeClick = postponeClick;
        }
        protected ButtonAdapter AdapterInstance { get; private set; }
        protected ASPxGridBase Grid { get; private set; }
        protected bool PostponeClick { get; private set; }
        protected WebControl ButtonControl { get; private set; }
        protected virtual GetCommandColumnButtonClickHandlerArgs GetClickHandlerArgs { get { return getClickHandlerArgs; } }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Span; } }
        protected override void ClearControlFields() { ButtonControl = null; }
        protected override void CreateControlHierarchy() {
            ButtonControl = new WebControl(AdapterInstance.RenderMode == GridCommandButtonRenderMode.Button ? HtmlTextWriterTag.Button : HtmlTextWriterTag.A);
            ButtonControl.Controls.Add(new LiteralControl(Grid.HtmlEncode(AdapterInstance.Text)));
            Controls.Add(ButtonControl);
        }
        /// <summary>The button's visibility, its disabled state, and its click that sends the handler's arguments to the grid.</summary>
        protected override void PrepareControlHierarchy() {
            RenderUtils.SetVisibility(this, AdapterInstance.Visible, true);
            if(!AdapterInstance.Enabled) {
                ButtonControl.Attributes["disabled"] = "disabled";
                return;
            }
            GetCommandColumnButtonClickHandlerArgs handler = GetClickHandlerArgs;
            object[] args = handler != null ? handler(AdapterInstance.ButtonID, AdapterInstance.VisibleIndex) : new object[0];
            string script = Grid.GetCommandButtonClickScript(AdapterInstance.ButtonID, args);
            ButtonControl.Attributes["onclick"] = PostponeClick ? "window.setTimeout(function() { " + script + "; }, 0)" : script;
        }
        /// <summary>Adds a css class to the button element.</summary>
        protected void AssignInnerControlCssClass(string cssClass) { RenderUtils.AppendDefaultDXClassName(ButtonControl, cssClass); }

        /// <summary>What the control needs of a button, for command and custom buttons alike.</summary>
        public abstract class ButtonAdapter {
            public abstract string ButtonID { get; }
            public abstract GridCommandButtonType ButtonType { get; }
            public abstract string Text { get; }
            public abstract int VisibleIndex { get; }
            public abstract bool Visible { get; }
            public abstract bool Enabled { get; }
            public virtual GridCommandButtonRenderMode RenderMode { get { return GridCommandButtonRenderMode.Link; } }
        }
        public class CommandButtonAdapter : ButtonAdapter {
            public CommandButtonAdapter(ASPxGridCommandButtonEventArgs args) { Args = args; }
            public ASPxGridCommandButtonEventArgs Args { get; private set; }
            public override string ButtonID { get { return Args.ButtonType.ToString(); } }
            public override GridCommandButtonType ButtonType { get { return Args.ButtonType; } }
            public override string Text { get { return Args.Text; } }
            public override int VisibleIndex { get { return Args.VisibleIndex; } }
            public override bool Visible { get { return Args.Visible; } }
            public override bool Enabled { get { return Args.Enabled; } }
            public override GridCommandButtonRenderMode RenderMode { get { return Args.RenderMode; } }
        }
        public class CustomButtonAdapter : ButtonAdapter {
            public CustomButtonAdapter(ASPxGridCustomCommandButtonEventArgs args) { Args = args; }
            public ASPxGridCustomCommandButtonEventArgs Args { get; private set; }
            public override string ButtonID { get { return Args.ButtonID; } }
            public override GridCommandButtonType ButtonType { get { throw new InvalidOperationException("A custom button has no command type; its ButtonID names it."); } }
            public override string Text { get { return Args.Text; } }
            public override int VisibleIndex { get { return Args.VisibleIndex; } }
            public override bool Visible { get { return Args.Visible; } }
            public override bool Enabled { get { return Args.Enabled; } }
        }
    }
}
