/*
 * Defines the tree list command column: a column that owns a fixed set of built-in command buttons
 * (edit, new, delete, update, cancel, apply filter, clear filter, recover) and a collection of
 * custom buttons. Settings are read and written through named Get/Set property helpers that take a
 * default value, and setters compare against the current value so the owning column is told only
 * about real changes. Built-in buttons tell the column through their own Changed call, while
 * custom buttons reach it through their collection, which also forwards its own changes. Assign
 * copies settings member by member into the existing child objects, and GetStateManagedObjects
 * merges those child objects into the owner's state-managed list.
 */
using DevExpress.Utils.Design;
using DevExpress.Web.Internal;
using System;
using System.ComponentModel;
using System.Drawing.Design;
using System.Web;
using System.Web.UI;
using System.Web.UI.Design;
using System.Web.UI.WebControls;
namespace DevExpress.Web.ASPxTreeList {
	#region Command Column
	/// <summary>
	/// A column whose cells hold command buttons rather than field values; all its button objects
	/// are created once in the constructor and exposed through read-only properties.
	/// </summary>
	public class TreeListCommandColumn : TreeListColumn {
		TreeListCommandColumnButton editButton;
		TreeListCommandColumnButton newButton;
		TreeListCommandColumnButton deleteButton;
		TreeListCommandColumnButton updateButton;
		TreeListCommandColumnButton cancelButton;
		TreeListCommandColumnButton applyFilterButton;
		TreeListCommandColumnButton clearFilterButton;
		TreeListCommandColumnButton recoverButton;
		TreeListCommandColumnCustomButtonCollection customButtons;
		public TreeListCommandColumn()
			: this(string.Empty) {
		}
		/// <summary>
		/// Edit, New and Delete use the base button class, whose Visible defaults to false, while
		/// Update, Cancel, ApplyFilter, ClearFilter and Recover use subclasses whose Visible
		/// defaults to true. The parameterless constructor passes an empty caption, which
		/// GetCaption later replaces with "#".
		/// </summary>
		public TreeListCommandColumn(string caption)
			: base() {
			this.editButton = new TreeListCommandColumnButton(this, TreeListCommandColumnButtonType.Edit);
			this.newButton = new TreeListCommandColumnButton(this, TreeListCommandColumnButtonType.New);
			this.deleteButton = new TreeListCommandColumnButton(this, TreeListCommandColumnButtonType.Delete);
			this.updateButton = new TreeListCommandColumnUpdateButton(this);
			this.cancelButton = new TreeListCommandColumnCancelButton(this);
			this.applyFilterButton = new TreeListCommandColumnApplyFilterButton(this);
			this.clearFilterButton = new TreeListCommandColumnClearFilterButton(this);
			this.recoverButton = new TreeListCommandColumnRecoverButton(this);
			this.Caption = caption;
			this.customButtons = new TreeListCommandColumnCustomButtonCollection(this);
		}
		[
		AutoFormatDisable,
		Category("Buttons"),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets the Edit button's settings.")
		]
		public TreeListCommandColumnButton EditButton { get { return editButton; } }
		[
		AutoFormatDisable,
		Category("Buttons"),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets the New button's settings.")
		]
		public TreeListCommandColumnButton NewButton { get { return newButton; } }
		[
		AutoFormatDisable,
		Category("Buttons"),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets the Delete button's settings.")
		]
		public TreeListCommandColumnButton DeleteButton { get { return deleteButton; } }
		[
		AutoFormatDisable,
		Category("Buttons"),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets the Update button's settings.")
		]
		public TreeListCommandColumnButton UpdateButton { get { return updateButton; } }
		[
		AutoFormatDisable,
		Category("Buttons"),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets the Cancel button's settings.")
		]
		public TreeListCommandColumnButton CancelButton { get { return cancelButton; } }
		[
		AutoFormatDisable,
		Category("Buttons"),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets the Applyl command button's settings.")
		]
		public TreeListCommandColumnButton ApplyFilterButton { get { return applyFilterButton; } }
		[
		AutoFormatDisable,
		Category("Buttons"),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets the Clear button settings.")
		]
		public TreeListCommandColumnButton ClearFilterButton { get { return clearFilterButton; } }
		[
		AutoFormatDisable,
		Category("Buttons"),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets the Recover button's settings.")
		]
		public TreeListCommandColumnButton RecoverButton { get { return recoverButton; } }
		[
		AutoFormatDisable,
		Category("Buttons"),
		NotifyParentProperty(true),
		DefaultValue(ButtonType.Link),
		Description("Gets or sets the command button's type.")
		]
		public ButtonType ButtonType {
			// Falls back to ButtonType.Link when nothing has been stored, matching the
			// DefaultValue attribute above.
			get { return (ButtonType)GetEnumProperty("ButtonType", ButtonType.Link); }
			set {
				// Comparing first means that assigning the current value again does not raise
				// OnColumnChanged.
				if(value != ButtonType) {
					SetEnumProperty("ButtonType", ButtonType.Link, value);
					OnColumnChanged();
				}
			}
		}
		[
		AutoFormatDisable,
		Category("Buttons"),
		NotifyParentProperty(true),
		DefaultValue(false),
		Description("Gets or sets whether the New button is displayed within the command column's header.")
		]
		public bool ShowNewButtonInHeader {
			get { return GetBoolProperty("ShowNewButtonInHeader", false); }
			set {
				// Same pattern as ButtonType: stores against a default of false and notifies the
				// column only when the value differs.
				if(value != ShowNewButtonInHeader) {
					SetBoolProperty("ShowNewButtonInHeader", false, value);
					OnColumnChanged();
				}
			}
		}
		[
		AutoFormatDisable,
		Category("Buttons"),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets the collection of custom buttons."),
		TypeConverter(typeof(UniversalCollectionTypeConverter)),
		MergableProperty(false)
		]
		public TreeListCommandColumnCustomButtonCollection CustomButtons { get { return customButtons; } }
		/// <summary>
		/// The base settings are copied first; if the source is not a command column, only those
		/// are taken. Buttons are copied into this column's existing button objects rather than
		/// replaced, so they keep this column as their owner. ShowNewButtonInHeader and ButtonType
		/// go through their setters, so OnColumnChanged fires for each one that differs.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			TreeListCommandColumn src = source as TreeListCommandColumn;
			if(src == null) return;
			this.EditButton.Assign(src.EditButton);
			this.NewButton.Assign(src.NewButton);
			this.DeleteButton.Assign(src.DeleteButton);
			this.UpdateButton.Assign(src.UpdateButton);
			this.CancelButton.Assign(src.CancelButton);
			this.ApplyFilterButton.Assign(src.ApplyFilterButton);
			this.ClearFilterButton.Assign(src.ClearFilterButton);
			this.RecoverButton.Assign(src.RecoverButton);
			this.ShowNewButtonInHeader = src.ShowNewButtonInHeader;
			this.ButtonType = src.ButtonType;
			this.CustomButtons.Assign(src.CustomButtons);
		}
		/// <summary>
		/// Each built-in button and the custom button collection is passed here together with the
		/// base objects, so their state is handled along with the column's; a button added to the
		/// column would need adding to this list too.
		/// </summary>
		protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(),
				this.EditButton, this.NewButton, this.DeleteButton, this.UpdateButton,
				this.CancelButton, this.ApplyFilterButton, this.ClearFilterButton, this.CustomButtons, this.RecoverButton);
		}
		/// <summary>
		/// Returns the caption when it is non-empty and "#" otherwise, e.g. a column built with new
		/// TreeListCommandColumn() has Caption "" and shows "#".
		/// </summary>
		protected internal override string GetCaption() {
			if(!string.IsNullOrEmpty(this.Caption)) return this.Caption;
			return "#";
		}
	}
	/// <summary>
	/// Settings for one built-in command button: its kind is fixed at construction, and it owns an
	/// image and a style set. The column passed in becomes the owner seen through the Column
	/// property.
	/// </summary>
	public class TreeListCommandColumnButton : PropertiesBase {
		TreeListCommandColumnButtonType type;
		ImageProperties image;
		ButtonControlStyles styles;
		public TreeListCommandColumnButton(TreeListCommandColumn column, TreeListCommandColumnButtonType type) : base(column) {
			this.type = type;
			this.image = new ImageProperties();
			// Styles are bound to the column's tree list at construction time, so the column
			// passed in cannot be null.
			this.styles = new ButtonControlStyles(column.TreeList);
		}
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		]
		public TreeListCommandColumnButtonType Type { get { return type; } }
		[
		Category("Appearance"),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets the settings of an image displayed within the button.")
		]
		public ImageProperties Image { get { return image; } }
		[
		Category("Appearance"),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Provides access to the style settings that control the appearance of command buttons.")
		]
		public ButtonControlStyles Styles { get { return styles; } }
		[
		Category("Appearance"),
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the button's text."),
		Localizable(true)
		]
		public string Text {
			// An unset text reads as an empty string.
			get { return GetStringProperty("Text", string.Empty); }
			set {
				if(value != Text) {
					SetStringProperty("Text", string.Empty, value);
					Changed();
				}
			}
		}
		[
		Category("Appearance"),
		NotifyParentProperty(true),
		DefaultValue(false),
		Description("Gets or sets whether the button is displayed within command column cells.")
		]
		public virtual bool Visible {
			// Defaults to false here; the Update, Cancel, Recover, ApplyFilter and ClearFilter
			// subclasses override both accessors with a default of true.
			get { return GetBoolProperty("Visible", false); }
			set {
				if(value != Visible) {
					SetBoolProperty("Visible", false, value);
					Changed();
				}
			}
		}
		/// <summary>
		/// Yields null when the owner is not a command column.
		/// </summary>
		protected TreeListCommandColumn Column { get { return Owner as TreeListCommandColumn; } }
		/// <summary>
		/// Copies image, styles, visibility and text, but not Type, so assigning from a Delete
		/// button into an Edit button leaves it an Edit button. Visible is virtual, so the target's
		/// own default is the one used when storing.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			TreeListCommandColumnButton src = source as TreeListCommandColumnButton;
			if(src == null) return;
			this.Image.Assign(src.Image);
			this.Styles.CopyFrom(src.Styles);
			this.Visible = src.Visible;
			this.Text = src.Text;
		}
		/// <summary>
		/// Adds the image and styles to the base state-managed objects so their state travels with
		/// the button's.
		/// </summary>
		protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), this.Image, this.Styles);
		}
		/// <summary>
		/// Returns an empty string instead of the type name.
		/// </summary>
		public override string ToString() {
			return string.Empty;
		}
	}
	/// <summary>
	/// Differs from the base button only in its fixed Update kind and in Visible defaulting to
	/// true.
	/// </summary>
	public class TreeListCommandColumnUpdateButton : TreeListCommandColumnButton {
		public TreeListCommandColumnUpdateButton(TreeListCommandColumn column)
			: base(column, TreeListCommandColumnButtonType.Update) {
		}
		[
		NotifyParentProperty(true),
		DefaultValue(true),
		Category("Appearance"),
		Description("Gets or sets whether the update button is displayed within command column cells.")
		]
		public override bool Visible {
			// The default passed to the getter, the setter and the DefaultValue attribute is true
			// in all three places.
			get { return GetBoolProperty("Visible", true); }
			set {
				if(value != Visible) {
					SetBoolProperty("Visible", true, value);
					Changed();
				}
			}
		}
	}
	/// <summary>
	/// Cancel button: fixed Cancel kind, with Visible defaulting to true.
	/// </summary>
	public class TreeListCommandColumnCancelButton : TreeListCommandColumnButton {
		public TreeListCommandColumnCancelButton(TreeListCommandColumn column)
			: base(column, TreeListCommandColumnButtonType.Cancel) {
		}
		[
		NotifyParentProperty(true),
		DefaultValue(true),
		Category("Appearance"),
		Description("Gets or sets whether the cancel button is displayed within command column cells.")
		]
		public override bool Visible {
			get { return GetBoolProperty("Visible", true); }
			set {
				if(value != Visible) {
					SetBoolProperty("Visible", true, value);
					Changed();
				}
			}
		}
	}
	/// <summary>
	/// Recover button: fixed Recover kind, with Visible defaulting to true.
	/// </summary>
	public class TreeListCommandColumnRecoverButton : TreeListCommandColumnButton {
		public TreeListCommandColumnRecoverButton(TreeListCommandColumn column) :
			base(column, TreeListCommandColumnButtonType.Recover) {
		}
		[
		NotifyParentProperty(true),
		DefaultValue(true),
		Category("Appearance"),
		Description("Specifies the Recover command button's visibility state.")
		]
		public override bool Visible {
			get { return GetBoolProperty("Visible", true); }
			set {
				if(value != Visible) {
					SetBoolProperty("Visible", true, value);
					Changed();
				}
			}
		}
	}
	/// <summary>
	/// Apply filter button: fixed ApplyFilter kind, with Visible defaulting to true.
	/// </summary>
	public class TreeListCommandColumnApplyFilterButton : TreeListCommandColumnButton {
		public TreeListCommandColumnApplyFilterButton(TreeListCommandColumn column) : base(column, TreeListCommandColumnButtonType.ApplyFilter) {
		}
		[
		NotifyParentProperty(true),
		DefaultValue(true),
		Category("Appearance"),
		Description("Gets or sets whether the Apply button is displayed within command column cells.")
		]
		public override bool Visible {
			get { return GetBoolProperty("Visible", true); }
			set {
				if(value != Visible) {
					SetBoolProperty("Visible", true, value);
					Changed();
				}
			}
		}
	}
	/// <summary>
	/// Clear filter button: fixed ClearFilter kind, with Visible defaulting to true.
	/// </summary>
	public class TreeListCommandColumnClearFilterButton : TreeListCommandColumnButton {
		public TreeListCommandColumnClearFilterButton(TreeListCommandColumn column) : base(column, TreeListCommandColumnButtonType.ClearFilter) {
		}
		[
		NotifyParentProperty(true),
		DefaultValue(true),
		Category("Appearance"),
		Description("Gets or sets whether the Clear button is displayed within command column cells.")
		]
		public override bool Visible {
			get { return GetBoolProperty("Visible", true); }
			set {
				if(value != Visible) {
					SetBoolProperty("Visible", true, value);
					Changed();
				}
			}
		}
	}
	/// <summary>
	/// A user-defined button stored as a collection item; it carries its own ID, text, image,
	/// styles and a per-node visibility rule.
	/// </summary>
	public class TreeListCommandColumnCustomButton : CollectionItem {
		ImageProperties image;
		ButtonControlStyles styles;
		public TreeListCommandColumnCustomButton() {
			this.image = new ImageProperties(this);
			// Unlike built-in buttons, the styles are created with a null argument instead of a
			// column's tree list, since no column is known when the item is constructed.
			this.styles = new ButtonControlStyles(null);
		}
		[
		DefaultValue(TreeListCustomButtonVisibility.BrowsableNode),
		Category("Appearance"),
		NotifyParentProperty(true),
		Description("Gets or sets a value that specifies in which nodes the custom button is displayed.")
		]
		public TreeListCustomButtonVisibility Visibility {
			// An unset value reads as BrowsableNode, so a new custom button appears only in rows
			// that are not being edited.
			get { return (TreeListCustomButtonVisibility)GetEnumProperty("Visibility", TreeListCustomButtonVisibility.BrowsableNode); }
			set {
				if(value != Visibility) {
					SetEnumProperty("Visibility", TreeListCustomButtonVisibility.BrowsableNode, value);
					Changed();
				}
			}
		}
		[
		NotifyParentProperty(true),
		Category("Appearance"),
		DefaultValue(""),
		Localizable(true),
		Description("Gets or sets the button's text.")
		]
		public string Text {
			get { return GetStringProperty("Text", string.Empty); }
			set {
				if(value != Text) {
					SetStringProperty("Text", string.Empty, value);
					Changed();
				}
			}
		}
		[
		Category("Appearance"),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets the settings of an image displayed within the custom button.")
		]
		public ImageProperties Image { get { return image; } }
		[
		Category("Appearance"),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Provides access to the style settings that control the appearance of custom command buttons.")
		]
		public ButtonControlStyles Styles { get { return styles; } }
		/// <summary>
		/// Maps the Visibility setting and the row's edit state to a yes or no. For example, with
		/// the default BrowsableNode and isEditRow true, the result is false.
		/// </summary>
		protected internal bool IsVisible(bool isEditRow) {
			switch(this.Visibility) {
				case TreeListCustomButtonVisibility.Hidden:
					return false;
				case TreeListCustomButtonVisibility.EditableNode:
					return isEditRow;
				case TreeListCustomButtonVisibility.BrowsableNode:
					return !isEditRow;
			}
			// Any Visibility value not handled above shows the button in every row, whether or not
			// it is being edited.
			return true;
		}
		[
		Category("Behavior"),
		DefaultValue(""),
		NotifyParentProperty(true),
		Localizable(false),
		Description("Gets or sets a value that identifies the custom button.")
		]
		public string ID {
			// An unset ID reads as an empty string; GetID then falls back to Text.
			get { return GetStringProperty("ID", string.Empty); }
			set {
				if(value != ID) {
					SetStringProperty("ID", string.Empty, value);
					Changed();
				}
			}
		}
		protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), this.Image, this.Styles);
		}
		/// <summary>
		/// Visibility, Text and ID go through their setters, so each one that differs calls
		/// Changed; image and styles are copied into the existing objects.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			TreeListCommandColumnCustomButton src = source as TreeListCommandColumnCustomButton;
			if(src == null) return;
			this.Visibility = src.Visibility;
			this.Text = src.Text;
			this.ID = src.ID;
			this.Image.Assign(src.Image);
			this.Styles.CopyFrom(src.Styles);
		}
		/// <summary>
		/// Reaches the column through the owning collection; if the button is not in a command
		/// column's custom button collection, nothing is notified.
		/// </summary>
		void Changed() {
			TreeListCommandColumnCustomButtonCollection collection = this.Collection as TreeListCommandColumnCustomButtonCollection;
			if(collection != null) collection.Column.OnColumnChanged();
		}
		/// <summary>
		/// Uses ID when it is non-empty and Text otherwise, e.g. ID "" and Text "Copy" gives
		/// "Copy"; when both are empty the result is empty.
		/// </summary>
		protected internal string GetID() {
			if(!string.IsNullOrEmpty(this.ID)) return this.ID;
			return this.Text;
		}
		/// <summary>
		/// Mirror of GetID: Text first, then ID, so a button with only an ID still shows that ID as
		/// its label.
		/// </summary>
		protected internal string GetText() {
			if(!string.IsNullOrEmpty(this.Text)) return this.Text;
			return this.ID;
		}
	}
	/// <summary>
	/// Holds a command column's custom buttons and keeps a reference to that column so that changes
	/// can be passed up to it.
	/// </summary>
	public class TreeListCommandColumnCustomButtonCollection : Collection<TreeListCommandColumnCustomButton> {
		TreeListCommandColumn column;
		public TreeListCommandColumnCustomButtonCollection(TreeListCommandColumn column)
			: base() {
			this.column = column;
		}
		[Description("Gets a command column that owns this collection.")]
		public TreeListCommandColumn Column { get { return column; } }
		/// <summary>
		/// Returns an empty string instead of the type name.
		/// </summary>
		public override string ToString() {
			return string.Empty;
		}
		/// <summary>
		/// The base handling runs first, then the owning column is told, so adding, removing or
		/// reordering custom buttons marks the column as changed just as a property edit would.
		/// </summary>
		protected override void OnChanged() {
			base.OnChanged();
			this.Column.OnColumnChanged();
		}
	}
	#endregion
}
