/*
 * Adapts the card view to Bootstrap rendering: column subclasses create Bootstrap
 * editor-properties objects, event-argument subclasses re-expose base members under Bootstrap
 * types, and internal helpers handle export, editor creation, rendering and the toolbar. Export
 * runs from BootstrapCardViewExportHelper to BootstrapCardViewLink, whose first printer is a
 * BootstrapCardViewPrinter. BootstrapCardViewRenderHelper creates a
 * BootstrapCardViewEditorsFactory bound to the same grid, so batch-editing state reaches the
 * check-box display controls. Command buttons are built from settings, passed through the
 * CommandButtonInitialize event, and dropped when a handler hides them.
 * BootstrapCardViewToolbarHelper keys item settings by Bootstrap toolbar commands rather than the
 * generic ones.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web.UI;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Web;
using DevExpress.Data;
using DevExpress.Utils.Serializing;
using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Data;
using DevExpress.Web.Bootstrap.Internal;
namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Column whose editor is a Bootstrap drop-down edit. PropertiesDropDownEdit casts
	/// PropertiesEdit to the type that CreateEditProperties returns here. If PropertiesEdit ever
	/// held another type, the getter would throw InvalidCastException.
	/// </summary>
	public class BootstrapCardViewDropDownEditColumn : BootstrapCardViewEditColumn {
		/// <summary>
		/// With no field name, an empty string goes to the one-argument base constructor. The
		/// one-argument overload below passes an empty caption to the two-argument base.
		/// </summary>
		public BootstrapCardViewDropDownEditColumn() : base(string.Empty) { }
		public BootstrapCardViewDropDownEditColumn(string fieldName) : base(fieldName, string.Empty) { }
		public BootstrapCardViewDropDownEditColumn(string fieldName, string caption) : base(fieldName, caption) { }
		[
		Description("Gets the column editor's settings."),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		NotifyParentProperty(true), Category("Behavior")
		]
		public BootstrapDropDownEditProperties PropertiesDropDownEdit { get { return (BootstrapDropDownEditProperties)PropertiesEdit; } }
		protected override EditPropertiesBase CreateEditProperties() { return new BootstrapDropDownEditProperties(this); }
		/// <summary>
		/// Appends the typed alias name to the base list, so the design-time hidden names include
		/// both the base entries and "PropertiesDropDownEdit".
		/// </summary>
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DevExpress.Web.Internal.DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesDropDownEdit" });
		}
	}
	/// <summary>
	/// Image column built the same way as the drop-down column. PropertiesImage casts
	/// PropertiesEdit to the BootstrapImageEditProperties created below.
	/// BootstrapCardViewPrinter.IsImageColumn recognises this type for export.
	/// </summary>
	public class BootstrapCardViewImageColumn : BootstrapCardViewEditColumn {
		public BootstrapCardViewImageColumn() : base(string.Empty) { }
		public BootstrapCardViewImageColumn(string fieldName) : base(fieldName, string.Empty) { }
		public BootstrapCardViewImageColumn(string fieldName, string caption) : base(fieldName, caption) { }
		[
		Description("Gets the column editor's settings."),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		NotifyParentProperty(true), Category("Behavior")
		]
		public BootstrapImageEditProperties PropertiesImage { get { return (BootstrapImageEditProperties)PropertiesEdit; } }
		protected override EditPropertiesBase CreateEditProperties() { return new BootstrapImageEditProperties(this); }
		/// <summary>
		/// Adds "PropertiesImage" to the base hidden names rather than replacing them.
		/// </summary>
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DevExpress.Web.Internal.DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesImage" });
		}
	}
	/// <summary>
	/// Binary image column. The printer treats it as an image column, as it does
	/// BootstrapCardViewImageColumn. It also has its own display control, made by
	/// BootstrapCardViewEditorsFactory.CreateBinaryImageDisplayControl.
	/// </summary>
	public class BootstrapCardViewBinaryImageColumn : BootstrapCardViewEditColumn {
		public BootstrapCardViewBinaryImageColumn() : base(string.Empty) { }
		public BootstrapCardViewBinaryImageColumn(string fieldName) : base(fieldName, string.Empty) { }
		public BootstrapCardViewBinaryImageColumn(string fieldName, string caption) : base(fieldName, caption) { }
		[
		Description("Gets the column editor's settings."),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		NotifyParentProperty(true), Category("Behavior")
		]
		public BootstrapBinaryImageEditProperties PropertiesBinaryImage { get { return (BootstrapBinaryImageEditProperties)PropertiesEdit; } }
		protected override EditPropertiesBase CreateEditProperties() { return new BootstrapBinaryImageEditProperties(this); }
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DevExpress.Web.Internal.DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesBinaryImage" });
		}
	}
	/// <summary>
	/// Progress bar column. Its typed property casts PropertiesEdit to the
	/// BootstrapProgressBarProperties created by CreateEditProperties.
	/// </summary>
	public class BootstrapCardViewProgressBarColumn : BootstrapCardViewEditColumn {
		public BootstrapCardViewProgressBarColumn() : base(string.Empty) { }
		public BootstrapCardViewProgressBarColumn(string fieldName) : base(fieldName, string.Empty) { }
		public BootstrapCardViewProgressBarColumn(string fieldName, string caption) : base(fieldName, caption) { }
		[
		Description("Gets the column editor's settings."),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		NotifyParentProperty(true), Category("Behavior")
		]
		public BootstrapProgressBarProperties PropertiesProgressBar { get { return (BootstrapProgressBarProperties)PropertiesEdit; } }
		protected override EditPropertiesBase CreateEditProperties() { return new BootstrapProgressBarProperties(this); }
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DevExpress.Web.Internal.DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesProgressBar" });
		}
	}
	/// <summary>
	/// Each event-args class below passes its arguments to the matching card view base class. It
	/// then hides the base Column with a `new` property of Bootstrap type, which casts and so
	/// throws if the base column is of another type.
	/// </summary>
	public class BootstrapCardViewBeforeHeaderFilterFillItemsEventArgs : ASPxCardViewBeforeHeaderFilterFillItemsEventArgs {
		public BootstrapCardViewBeforeHeaderFilterFillItemsEventArgs(BootstrapCardViewColumn column)
			: base(column) { }
		public new BootstrapCardViewColumn Column { get { return (BootstrapCardViewColumn)base.Column; } }
	}
	public class BootstrapCardViewCustomColumnSortEventArgs : CardViewCustomColumnSortEventArgs {
		public BootstrapCardViewCustomColumnSortEventArgs(BootstrapCardViewColumn column, object value1, object value2, ColumnSortOrder sortOrder)
			: base(column, value1, value2, sortOrder) { }
		public new BootstrapCardViewColumn Column { get { return (BootstrapCardViewColumn)base.Column; } }
	}
	public class BootstrapCardViewBeforeColumnSortingEventArgs : ASPxCardViewBeforeColumnSortingEventArgs {
		public BootstrapCardViewBeforeColumnSortingEventArgs(BootstrapCardViewColumn column, ColumnSortOrder oldSortOrder, int oldSortIndex)
			: base(column, oldSortOrder, oldSortIndex) { }
		/// <summary>
		/// Unlike the sibling classes, this getter uses `as`. A base column that is not a
		/// BootstrapCardViewColumn therefore yields null here instead of an exception.
		/// </summary>
		public new BootstrapCardViewColumn Column { get { return base.Column as BootstrapCardViewColumn; } }
	}
	public class BootstrapCardViewColumnDataEventArgs : ASPxCardViewColumnDataEventArgs {
		public BootstrapCardViewColumnDataEventArgs(BootstrapCardViewColumn column, int listSourceRow, object value, bool isGetAction)
			: base(column, listSourceRow, value, isGetAction) { }
		public new BootstrapCardViewColumn Column { get { return (BootstrapCardViewColumn)base.Column; } }
	}
	public class BootstrapCardViewHeaderFilterEventArgs : ASPxCardViewHeaderFilterEventArgs {
		public BootstrapCardViewHeaderFilterEventArgs(BootstrapCardViewColumn column, GridHeaderFilterValues values)
			: base(column, values) { }
		public new BootstrapCardViewColumn Column { get { return (BootstrapCardViewColumn)base.Column; } }
	}
	public class BootstrapCardViewEditorEventArgs : ASPxCardViewEditorEventArgs {
		public BootstrapCardViewEditorEventArgs(BootstrapCardViewColumn column, int visibleIndex, ASPxEditBase editor, object keyValue, object value)
			: base(column, visibleIndex, editor, keyValue, value) { }
		public new BootstrapCardViewColumn Column { get { return (BootstrapCardViewColumn)base.Column; } }
	}
	/// <summary>
	/// Arguments for the CommandButtonInitialize event raised in
	/// BootstrapCardViewRenderHelper.CreateCommandButtonControl. Handlers can change the button's
	/// icon, CSS class and visibility before the control is built.
	/// </summary>
	public class BootstrapCardViewCommandButtonEventArgs : ASPxCardViewCommandButtonEventArgs {
		public BootstrapCardViewCommandButtonEventArgs(BootstrapCardViewCommandLayoutItem layoutItem, CardViewCommandButtonType buttonType, int visibleIndex, bool isEditingCard) :
			base(layoutItem, buttonType, visibleIndex, isEditingCard) { }
		public BootstrapCardViewCommandButtonEventArgs(BootstrapCardViewCommandLayoutItem layoutItem, CardViewCommandButtonType buttonType, int visibleIndex, bool isEditingCard, GridCommandButtonRenderMode renderMode, string text, ImageProperties image, ButtonControlStyles styles) :
			base(layoutItem, buttonType, visibleIndex, isEditingCard, renderMode, text, image, styles) { }
		/// <summary>
		/// Takes the grid-level GridCommandButtonType, not CardViewCommandButtonType. This is the
		/// overload that BootstrapCardViewRenderHelper.CreateGridCommandButtonEventArgs calls.
		/// </summary>
		protected internal BootstrapCardViewCommandButtonEventArgs(BootstrapCardViewCommandLayoutItem layoutItem, GridCommandButtonType buttonType, int visibleIndex, bool isEditingCard, GridCommandButtonRenderMode renderMode, string text, ImageProperties image, ButtonControlStyles styles) :
			base(layoutItem, buttonType, visibleIndex, isEditingCard, renderMode, text, image, styles) { }
		/// <summary>
		/// Image and Styles are hidden from the designer and IntelliSense. Handlers are meant to
		/// reach them through IconCssClass and CssClass below.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new ImageProperties Image { get { return base.Image; } }
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new ButtonControlStyles Styles { get { return base.Styles; } }
		/// <summary>
		/// Reads and writes the sprite CSS class on Image. A Bootstrap icon is therefore set as a
		/// class name, not an image URL.
		/// </summary>
		public string IconCssClass {
			get { return Image.SpriteProperties.CssClass; }
			set { Image.SpriteProperties.CssClass = value; }
		}
		/// <summary>
		/// Writes to the Styles object in these arguments. The render helper builds that object as
		/// a fresh ButtonControlStyles filled by CopyFrom, so the change applies to the button
		/// being initialised and not to settings.Styles.
		/// </summary>
		public string CssClass {
			get { return Styles.Style.CssClass; }
			set { Styles.Style.CssClass = value; }
		}
		/// <summary>
		/// Casts the base layout item. The render helper passes `owner as
		/// BootstrapCardViewCommandLayoutItem`, so this can be null when the owner was of another
		/// type.
		/// </summary>
		public new BootstrapCardViewCommandLayoutItem LayoutItem { get { return (BootstrapCardViewCommandLayoutItem)base.LayoutItem; } }
	}
	/// <summary>
	/// Same Image/Styles/CSS-class surface as BootstrapCardViewCommandButtonEventArgs, but for a
	/// custom command button passed directly to the constructor.
	/// </summary>
	public class BootstrapCardViewCustomCommandButtonEventArgs : ASPxCardViewCustomCommandButtonEventArgs {
		public BootstrapCardViewCustomCommandButtonEventArgs(BootstrapCardViewCustomCommandButton button, int visibleIndex, bool isEditingCard) :
			base(button, visibleIndex, isEditingCard) { }
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new ImageProperties Image { get { return base.Image; } }
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new ButtonControlStyles Styles { get { return base.Styles; } }
		public string IconCssClass {
			get { return Image.SpriteProperties.CssClass; }
			set { Image.SpriteProperties.CssClass = value; }
		}
		public string CssClass {
			get { return Styles.Style.CssClass; }
			set { Styles.Style.CssClass = value; }
		}
		public new BootstrapCardViewCommandLayoutItem LayoutItem { get { return (BootstrapCardViewCommandLayoutItem)base.LayoutItem; } }
	}
	public class BootstrapCardViewColumnDisplayTextEventArgs : ASPxCardViewColumnDisplayTextEventArgs {
		public BootstrapCardViewColumnDisplayTextEventArgs(BootstrapCardViewColumn column, int visibleIndex, object _value) : base(column, visibleIndex, _value) { }
		/// <summary>
		/// The internal overload also forwards a row value provider to the base, while the public
		/// one omits it.
		/// </summary>
		internal BootstrapCardViewColumnDisplayTextEventArgs(BootstrapCardViewColumn column, int visibleIndex, object _value, IValueProvider rowValueProvider) : base(column, visibleIndex, _value, rowValueProvider) { }
		public new BootstrapCardViewColumn Column { get { return (BootstrapCardViewColumn)base.Column; } }
	}
	/// <summary>
	/// Toolbar click arguments whose Item is cast to the Bootstrap toolbar item base type.
	/// </summary>
	public class BootstrapCardViewToolbarItemClickEventArgs : ASPxGridToolbarItemClickEventArgs {
		public BootstrapCardViewToolbarItemClickEventArgs(BootstrapCardViewToolbarItemBase item)
			: base(item) { }
		public new BootstrapCardViewToolbarItemBase Item { get { return (BootstrapCardViewToolbarItemBase)base.Item; } }
	}
	public class BootstrapCardViewSummaryDisplayTextEventArgs : ASPxCardViewSummaryDisplayTextEventArgs {
		/// <summary>
		/// The constructor without a card view chains to the four-argument one with a null
		/// cardView.
		/// </summary>
		public BootstrapCardViewSummaryDisplayTextEventArgs(ASPxCardViewSummaryItem item, object value, string text)
			: this(null, item, value, text) { }
		public BootstrapCardViewSummaryDisplayTextEventArgs(BootstrapCardView cardView, ASPxCardViewSummaryItem item, object value, string text)
			: base(cardView, item, value, text) { }
		public new ASPxCardViewSummaryItem Item { get { return base.Item; } }
	}
	/// <summary>
	/// Arguments for the card-layout-created event. Properties is cast to
	/// BootstrapFormLayoutProperties.
	/// </summary>
	public class BootstrapCardViewCardLayoutItemsCreatedEventArgs : ASPxCardViewCardLayoutCreatedEventArgs {
		public BootstrapCardViewCardLayoutItemsCreatedEventArgs(BootstrapFormLayoutProperties properties, int visibleIndex) :
			base(properties, visibleIndex) { }
		public new BootstrapFormLayoutProperties Properties { get { return (BootstrapFormLayoutProperties)base.Properties; } }
	}
}
namespace DevExpress.Web.Bootstrap.Internal {
	/// <summary>
	/// First step of the export chain. GetPrintableLink swaps the standard link for
	/// BootstrapCardViewLink, which in turn installs the Bootstrap printer.
	/// </summary>
	public class BootstrapCardViewExportHelper : CardViewExportHelper {
		public BootstrapCardViewExportHelper(BootstrapCardView cardView) : base(cardView) { }
		protected internal override DevExpress.Web.Export.GridLink GetPrintableLink() {
			return new BootstrapCardViewLink(this);
		}
	}
	public class BootstrapCardViewLink : DevExpress.Web.Export.CardViewLink {
		public BootstrapCardViewLink(CardViewExportHelper exportHelper)
			: base(exportHelper) { }
		/// <summary>
		/// Pushes a BootstrapCardViewPrinter onto Printers. When PrintingSystemBase is null, the
		/// printer gets null brick graphics instead of failing here.
		/// </summary>
		protected override void CreateFirstPrinter(ASPxGridBase grid) {
			XtraPrinting.BrickGraphics g = PrintingSystemBase != null ? PrintingSystemBase.Graph : null;
			Printers.Push(new BootstrapCardViewPrinter(ExportHelper, g));
		}
	}
	public class BootstrapCardViewPrinter : DevExpress.Web.Export.CardViewPrinter {
		public BootstrapCardViewPrinter(CardViewExportHelper exportHelper, XtraPrinting.BrickGraphics brickGraphics)
			: base(exportHelper, brickGraphics) { }
		/// <summary>
		/// Only the two Bootstrap image column types count as images. Any other column, including
		/// BootstrapCardViewProgressBarColumn, returns false.
		/// </summary>
		protected override bool IsImageColumn(CardViewColumn column) {
			return column is BootstrapCardViewBinaryImageColumn || column is BootstrapCardViewImageColumn;
		}
		/// <summary>
		/// Only BootstrapCardViewCheckColumn is treated as a check column during export.
		/// </summary>
		protected override bool IsCheckColumn(CardViewColumn column) {
			return column is BootstrapCardViewCheckColumn;
		}
	}
	/// <summary>
	/// Factory that returns a Bootstrap control for each editor the grid asks for.
	/// </summary>
	public class BootstrapEditorsFactory : EditorsFactory {
		/// <summary>
		/// Passes an empty batch class name. The card view subclass below overrides this to add a
		/// class while batch editing.
		/// </summary>
		public override CheckEditDisplayControl CreateCheckEditDisplayControl(CreateDisplayControlArgs args, CheckBoxProperties properties) {
			return new BootstrapCheckEditDisplayControl(properties, args, true, false, "");
		}
		public override HyperLinkDisplayControl CreateHyperLinkDisplayControl(CreateDisplayControlArgs args, HyperLinkProperties properties) {
			return new BootstrapHyperLinkDisplayControl();
		}
		public override ListEditDisplayControl CreateListEditDisplayControl() {
			return new BootstrapListEditDisplayControl();
		}
		public override ASPxTextBox CreateTextBox() {
			return new BootstrapTextBox();
		}
		public override ASPxCheckBox CreateCheckBox() {
			return new BootstrapCheckBox();
		}
		public override ASPxComboBox CreateComboBox() {
			return new BootstrapComboBox();
		}
		public override ASPxDropDownEdit CreateDropDownEdit() {
			return new BootstrapDropDownEdit();
		}
		public override ASPxButtonEdit CreateButtonEdit() {
			return new BootstrapButtonEdit();
		}
		public override ASPxMemo CreateMemo() {
			return new BootstrapMemo();
		}
		public override ASPxDateEdit CreateDateEdit() {
			return new BootstrapDateEdit();
		}
		public override ASPxProgressBar CreateProgressBarDisplayControl(CreateDisplayControlArgs args) {
			return new BootstrapProgressBar();
		}
		public override ASPxSpinEdit CreateSpinEdit() {
			return new BootstrapSpinEdit();
		}
		public override ASPxBinaryImage CreateBinaryImage() {
			return new BootstrapBinaryImage();
		}
		public override ASPxImage CreateImage() {
			return new BootstrapImage();
		}
		/// <summary>
		/// The token box slot is filled with BootstrapTagBox.
		/// </summary>
		public override ASPxTokenBox CreateTokenBox() {
			return new BootstrapTagBox();
		}
		public override ASPxTimeEdit CreateTimeEdit() {
			return new BootstrapTimeEdit();
		}
	}
	/// <summary>
	/// Factory bound to one card view, so display controls can depend on that grid's batch-editing
	/// state. The grid is stored once in the constructor and the setter is private.
	/// </summary>
	public class BootstrapCardViewEditorsFactory : BootstrapEditorsFactory {
		public BootstrapCardViewEditorsFactory(BootstrapCardView grid) {
			CardView = grid;
		}
		protected BootstrapCardView CardView {
			get;
			private set;
		}
		public override ImageDisplayControl CreateBinaryImageDisplayControl(CreateDisplayControlArgs args, BinaryImageEditProperties properties) {
			return new BootstrapBinaryImageDisplayControl(properties, args);
		}
		public override CheckEditDisplayControl CreateCheckEditDisplayControl(CreateDisplayControlArgs args, CheckBoxProperties properties) {
			// While batch editing is allowed, check displays get "cardview-datacell-batchcheck".
			// Otherwise they get an empty string, the same as the base factory.
			string batchClassName =
				CardView.RenderHelper.AllowBatchEditing ? "cardview-datacell-batchcheck" : "";
			return new BootstrapCheckEditDisplayControl(properties, args, true, false, batchClassName);
		}
	}
	/// <summary>
	/// Card view rendering tuned for Bootstrap. Layout is always Flow, editors are never stretched
	/// to full width or height, and search matches are marked with &lt;mark&gt;.
	/// </summary>
	public class BootstrapCardViewRenderHelper : CardViewRenderHelper {
		public const string CustomCardCommandToggle = "cardview-card-custom";
		public BootstrapCardViewRenderHelper(BootstrapCardView grid) : base(grid) { }
		public BootstrapCardView Grid { get { return (BootstrapCardView)base.Grid; } }
		public override Layout LayoutMode { get { return Layout.Flow; } }
		/// <summary>
		/// Steps: read the button settings, resolve render mode and image, then fall back to the
		/// grid's command text when settings.Text is null or empty. Next, work out whether the card
		/// is being edited, copy the styles and raise CommandButtonInitialize. A handler that
		/// clears Visible makes this return null, so callers must allow for a null control.
		/// </summary>
		public override GridCommandColumnButtonControl CreateCommandButtonControl(object owner, GridCommandButtonType buttonType, int visibleIndex, bool postponeClick) {
			GridCommandButtonSettings settings = GetCommandButtonSettings(buttonType);
			GridCommandButtonRenderMode renderMode = GetCommandButtonRenderMode(owner as IWebGridCommandItemsOwner, settings);
			ImageProperties image = GetCommandButtonImage(buttonType, settings);
			string text = settings.Text;
			if(String.IsNullOrEmpty(text)) text = Grid.SettingsText.GetCommandButtonText(buttonType, AllowBatchEditing);
			// When a new card is being edited, a visibleIndex of exactly -2147483647 counts as
			// editing. Any other negative index is never editing, and indexes of 0 or more ask
			// DataProxy.IsRowEditing.
			bool IsNewRowEdit = DataProxy.IsNewRowEditing && visibleIndex == -2147483647;
			bool isRowEdit = IsNewRowEdit || (visibleIndex >= 0 && DataProxy.IsRowEditing(visibleIndex));
			// A separate styles object is filled from the settings, so event handlers cannot alter
			// the shared settings.Styles.
			ButtonControlStyles buttonStyles = new ButtonControlStyles(null);
			buttonStyles.CopyFrom(settings.Styles);
			// This cast relies on CreateGridCommandButtonEventArgs below returning
			// BootstrapCardViewCommandButtonEventArgs.
			BootstrapCardViewCommandButtonEventArgs args = (BootstrapCardViewCommandButtonEventArgs)CreateGridCommandButtonEventArgs(owner, buttonType, text, image, buttonStyles, visibleIndex, isRowEdit, renderMode);
			Grid.RaiseCommandButtonInitialize(args);
			if(!args.Visible) return null;
			return new BootstrapCardViewCommandColumnButtonControl(args, Grid, GetCommandButtonClickHandlerArgs(buttonType), postponeClick);
		}
		/// <summary>
		/// Maps each built-in button type to a fixed string. A custom button uses
		/// CustomCardCommandToggle instead. Ten types are listed, and indexing with any unlisted
		/// type throws KeyNotFoundException.
		/// </summary>
		public static readonly Dictionary<CardViewCommandButtonType, string> CommandToggles = new Dictionary<CardViewCommandButtonType, string> {
			{ CardViewCommandButtonType.ApplySearchFilter, "cardview-search-apply" },
			{ CardViewCommandButtonType.Cancel, "cardview-cancelchanges" },
			{ CardViewCommandButtonType.ClearSearchFilter, "cardview-search-clear" },
			{ CardViewCommandButtonType.Delete, "cardview-card-delete" },
			{ CardViewCommandButtonType.Edit, "cardview-card-edit" },
			{ CardViewCommandButtonType.New, "cardview-newcard" },
			{ CardViewCommandButtonType.Recover, "cardview-card-recover" },
			{ CardViewCommandButtonType.Select, "cardview-card-select" },
			{ CardViewCommandButtonType.SelectCheckbox, "cardview-card-selecteditor" },
			{ CardViewCommandButtonType.Update, "cardview-savechanges" }
		};
		/// <summary>
		/// The owner is converted with `as`. A non-command-layout-item owner gives the arguments a
		/// null LayoutItem rather than throwing.
		/// </summary>
		protected internal override ASPxGridCommandButtonEventArgs CreateGridCommandButtonEventArgs(object buttonOwner, GridCommandButtonType buttonType, string text, ImageProperties image, ButtonControlStyles style, int visibleIndex, bool isEditingRow, GridCommandButtonRenderMode renderType) {
			return new BootstrapCardViewCommandButtonEventArgs(buttonOwner as BootstrapCardViewCommandLayoutItem, buttonType, visibleIndex, isEditingRow, renderType, text, image, style);
		}
		/// <summary>
		/// Hands its own grid to the factory, which the factory uses to read
		/// RenderHelper.AllowBatchEditing.
		/// </summary>
		protected override EditorsFactory CreateEditorsFactory() {
			return new BootstrapCardViewEditorsFactory(Grid);
		}
		protected internal override bool NeedWrapHiglightTextInSpan { get { return false; } }
		/// <summary>
		/// Format string for highlighted search text, with {0} holding the matched text. For
		/// example, "card" becomes "&lt;mark&gt;card&lt;/mark&gt;". NeedWrapHiglightTextInSpan
		/// returning false means no extra span is added around it.
		/// </summary>
		protected override string CreateHighlightHTMLFormat() {
			return "<mark>{0}</mark>";
		}
		/// <summary>
		/// The base settings are applied first, and the Bootstrap adjustments then override them.
		/// Editors that own Bootstrap CSS classes receive the grid's CssClassesEditor.
		/// </summary>
		public override void ApplyEditorSettings(ASPxEditBase baseEditor, IWebGridDataColumn column) {
			base.ApplyEditorSettings(baseEditor, column);
			if(baseEditor is IBootstrapEditorCssClassesOwner)
				((IBootstrapEditorCssClassesOwner)baseEditor).CssClasses.Assign(Grid.CssClassesEditor);
			// Check boxes keep their label text and render in non-inline mode. They are enabled
			// only when the column is not read-only.
			BootstrapCheckBox cbEditor = baseEditor as BootstrapCheckBox;
			if(cbEditor != null) {
				cbEditor.HideTextOnEmptyLabel = false;
				cbEditor.SettingsBootstrap.InlineMode = false;
				cbEditor.Enabled = !column.ReadOnly;
			}
		}
		/// <summary>
		/// Always false, so no editor is stretched to the full height, whatever the row span.
		/// </summary>
		protected override bool RequireFullEditorHeight(ASPxEditBase editor, int parentRowSpan) {
			return false;
		}
		protected override bool RequireFullEditorWidth(ASPxEditBase editor, bool insideFormLayout) {
			return false;
		}
		/// <summary>
		/// Date-range header filter mode gets the date-range container. Every other mode falls back
		/// to filtering by value.
		/// </summary>
		public override ASPxWebControlBase CreateHeaderFilterContainer(IWebGridDataColumn column, bool includeFilteredOut) {
			if(column.Adapter.IsDateRangeHeaderFilterMode)
				return new BSGridFilterByDateRangeContainer(column, includeFilteredOut);
			else return new BSGridFilterByValueContainer(column, includeFilteredOut);
		}
		/// <summary>
		/// Gives a header container only in date-range mode and returns null otherwise. Callers
		/// must treat null as meaning no header part.
		/// </summary>
		public ASPxWebControlBase CreateHeaderFilterHeaderContainer(IWebGridDataColumn column, bool includeFilteredOut) {
			if(column.Adapter.IsDateRangeHeaderFilterMode)
				return new BSGridFilterByDateRangeHeaderContainer(this, column, includeFilteredOut);
			else return null;
		}
		/// <summary>
		/// Starts from the base display control and then adjusts the two Bootstrap display types.
		/// </summary>
		protected override System.Web.UI.Control CreateDataCellDisplayControl(IWebGridDataColumn column, int visibleIndex, IValueProvider row) {
			System.Web.UI.Control displayControl = base.CreateDataCellDisplayControl(column, visibleIndex, row);
			if(displayControl is BootstrapCheckEditDisplayControl) {
				BootstrapCardViewColumn bootstrapColumn = column as BootstrapCardViewColumn;
				BootstrapCheckEditDisplayControl bootstrapcedc = displayControl as BootstrapCheckEditDisplayControl;
				// A visible check box is enabled only when batch editing is allowed, the column is
				// not read-only, and the column's ShowEditorInBatchEditMode is set. The && order
				// means Settings is read only once the first two conditions hold.
				if(bootstrapcedc.ShowCheckBoxControl) {
					bootstrapcedc.Enabled = AllowBatchEditing && !column.ReadOnly && bootstrapColumn.Settings.ShowEditorInBatchEditMode;
				}
			}
			// Hyperlink displays take their CSS class from the grid's editor CSS classes.
			if(displayControl is BootstrapHyperLinkDisplayControl) {
				((displayControl as BootstrapHyperLinkDisplayControl)).CssClass = Grid.CssClassesEditor.GetHyperlinkDisplayControlCssClass();
			}
			return displayControl;
		}
	}
	/// <summary>
	/// Toolbar helper that translates generic card view toolbar commands into Bootstrap ones and
	/// resolves icons as CSS classes.
	/// </summary>
	public class BootstrapCardViewToolbarHelper : CardViewToolbarHelper {
		public BootstrapCardViewToolbarHelper(ASPxCardView grid) : base(grid) { }
		/// <summary>
		/// Fifteen one-to-one pairs. Generic commands not listed have no Bootstrap counterpart and
		/// are skipped by RegisterItemSettings.
		/// </summary>
		static readonly Dictionary<CardViewToolbarCommand, BootstrapCardViewToolbarCommand> CommandLinks = new Dictionary<CardViewToolbarCommand, BootstrapCardViewToolbarCommand>() {
			{ CardViewToolbarCommand.Cancel, BootstrapCardViewToolbarCommand.Cancel },
			{ CardViewToolbarCommand.ClearFilter, BootstrapCardViewToolbarCommand.ClearFilter },
			{ CardViewToolbarCommand.ClearSorting, BootstrapCardViewToolbarCommand.ClearSorting },
			{ CardViewToolbarCommand.Custom, BootstrapCardViewToolbarCommand.Custom },
			{ CardViewToolbarCommand.Delete, BootstrapCardViewToolbarCommand.Delete },
			{ CardViewToolbarCommand.DeleteSelectedCardsOnPage, BootstrapCardViewToolbarCommand.DeleteSelectedCardsOnPage },
			{ CardViewToolbarCommand.Edit, BootstrapCardViewToolbarCommand.Edit },
			{ CardViewToolbarCommand.New, BootstrapCardViewToolbarCommand.New },
			{ CardViewToolbarCommand.Refresh, BootstrapCardViewToolbarCommand.Refresh },
			{ CardViewToolbarCommand.ShowSummaryPanel, BootstrapCardViewToolbarCommand.ShowSummaryPanel },
			{ CardViewToolbarCommand.ShowHeaderPanel, BootstrapCardViewToolbarCommand.ShowHeaderPanel },
			{ CardViewToolbarCommand.ShowSearchPanel, BootstrapCardViewToolbarCommand.ShowSearchPanel },
			{ CardViewToolbarCommand.ShowCardHeader, BootstrapCardViewToolbarCommand.ShowCardHeader },
			{ CardViewToolbarCommand.ShowCardFooter, BootstrapCardViewToolbarCommand.ShowCardFooter },
			{ CardViewToolbarCommand.Update, BootstrapCardViewToolbarCommand.Update }
		};
		protected BootstrapCardView Grid { get { return (BootstrapCardView)base.Grid; } }
		/// <summary>
		/// Finds the rendered toolbar menu, then the menu item at the item's index path, then the
		/// control by id. It returns null as soon as any step finds nothing.
		/// </summary>
		public override System.Web.UI.Control FindControlInToolbarItem(string id, GridToolbarItem item) {
			var toolbarMenu = GetToolbarMenu(item.Toolbar);
			if(toolbarMenu == null) return null;
			var menuItem = toolbarMenu.GetItemByIndexPath(item.IndexPath);
			if(menuItem == null) return null;
			return menuItem.FindControl(id);
		}
		/// <summary>
		/// Resolves each top-level menu item's command through the owning BSGridToolbar before
		/// setting its checked state. Only items directly in menuItems are visited.
		/// </summary>
		public override void SetPredefinedItemsCheckedState(MenuItemCollection menuItems) {
			var grid = menuItems.Menu as BSGridToolbar;
			foreach(MenuItem menuItem in menuItems) {
				Object cmd = grid.GetItemCommand(menuItem);
				SetPredefinedItemCheckedState(menuItem, cmd);
			}
		}
		/// <summary>
		/// The command must be a CardViewToolbarCommand, or the cast throws. Settings are
		/// registered under the mapped Bootstrap command, and commands missing from CommandLinks
		/// are ignored without error.
		/// </summary>
		protected override void RegisterItemSettings(Object command, Action<GridToolbarItemSettingsAccessor> config) {
			var cmd = (CardViewToolbarCommand)command;
			if(CommandLinks.ContainsKey(cmd))
				base.RegisterItemSettings(CommandLinks[cmd], config);
		}
		/// <summary>
		/// Returns image properties that carry only a sprite CSS class, taken from the grid's icon
		/// class for imageName.
		/// </summary>
		protected override ImagePropertiesBase GetImageProperties(string imageName) {
			return new ImageProperties {
				SpriteProperties = { CssClass = Grid.CssClasses.GetIconCssClassForRender(imageName) }
			};
		}
		/// <summary>
		/// Text set on the menu item wins. Otherwise the GetText delegate is used, and only when
		/// that is null does the static itemSettings.Text apply. For example, an item with empty
		/// Text and a non-null GetText shows whatever GetText returns.
		/// </summary>
		protected override string GetText(MenuItem item, GridToolbarItemSettingsAccessor itemSettings) {
			if(string.IsNullOrEmpty(item.Text)) {
				if(itemSettings.GetText == null)
					return itemSettings.Text;
				return itemSettings.GetText();
			}
			return item.Text;
		}
	}
}
