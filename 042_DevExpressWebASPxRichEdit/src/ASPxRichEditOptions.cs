/*
 * Four option classes (bookmarks, range permissions, authentication and the horizontal ruler)
 * store every overridden property in a per-instance RichEditOptionsStateManager instead of in the
 * base class's own storage. Each getter and setter passes the state manager a string key, the
 * property's name, and a default value that is repeated in both accessors. Each class exposes its
 * manager only through the explicit ISettingsWithExternalStateManager implementation. Assign first
 * runs the base copy. When the source is the same subclass, it then copies each overridden
 * property through its setter, so the copied values also land in this instance's state manager.
 */
using System.ComponentModel;
using DevExpress.Web.Internal;
using DevExpress.XtraRichEdit;
using DevExpress.XtraRichEdit.Services;
using DevExpress.Utils.Controls;
using DevExpress.XtraRichEdit.Model;
using System.Drawing;
using DevExpress.Office.Utils;
using DevExpress.XtraRichEdit.Commands;
using DevExpress.Office.History;
using DevExpress.Office.Forms;
using DevExpress.Data.Utils;
using DevExpress.XtraRichEdit.Options;
using DevExpress.Web.ASPxRichEdit.Internal;
namespace DevExpress.Web.ASPxRichEdit {
	/// <summary>
	/// Bookmark options whose five overridden properties live in stateManager. By their attributes,
	/// ConflictNameResolution and CaseSensitiveNames are hidden from the designer, serialization
	/// and IntelliSense, but they are still stored and copied like the rest.
	/// </summary>
	public class ASPxRichEditBookmarkSettings : BookmarkOptions, ISettingsWithExternalStateManager {
		/// <summary>
		/// Created with the instance and never replaced, so every property of this object reads and
		/// writes the same store.
		/// </summary>
		private RichEditOptionsStateManager stateManager = new RichEditOptionsStateManager();
		/// <summary>
		/// Explicit interface implementation: the manager is reachable only by casting to
		/// ISettingsWithExternalStateManager, not through the public members of this class.
		/// </summary>
		RichEditOptionsStateManager ISettingsWithExternalStateManager.StateManager { get { return stateManager; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override ConflictNameAction ConflictNameResolution {
			// The key string must be identical in the getter and the setter, and the default
			// passed here must match the setter's, or an unset value and a value reset to default
			// would disagree.
			get { return stateManager.GetPropertyValue("ConflictNameResolution", ConflictNameAction.Rename); }
			set { stateManager.SetPropertyValue("ConflictNameResolution", ConflictNameAction.Rename, value); }
		}
		[DefaultValue(PdfBookmarkDisplayMode.None), Description("Gets or sets a value specifying the mode for displaying bookmarks in the Bookmarks pane of PDF viewer when a document is exported to PDF.")]
		public override PdfBookmarkDisplayMode DisplayBookmarksInPdfNavigationPane {
			get { return stateManager.GetPropertyValue("DisplayBookmarksInPdfNavigationPane", PdfBookmarkDisplayMode.None); }
			set { stateManager.SetPropertyValue("DisplayBookmarksInPdfNavigationPane", PdfBookmarkDisplayMode.None, value); }
		}
		[Description("Gets or sets the color used to indicate a bookmark in the document.")]
		public override Color Color {
			// There is no DefaultValue attribute here because the default is the
			// BookmarkOptions.defaultColor field, and an attribute argument can only hold a
			// constant expression.
			get { return stateManager.GetPropertyValue("Color", BookmarkOptions.defaultColor); }
			set { stateManager.SetPropertyValue("Color", BookmarkOptions.defaultColor, value); }
		}
		[DefaultValue(RichEditBookmarkVisibility.Auto), Description("Gets or sets whether bookmarks are displayed in the document.")]
		public override RichEditBookmarkVisibility Visibility {
			get { return stateManager.GetPropertyValue("Visibility", RichEditBookmarkVisibility.Auto); }
			set { stateManager.SetPropertyValue("Visibility", RichEditBookmarkVisibility.Auto, value); }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override bool CaseSensitiveNames {
			get { return stateManager.GetPropertyValue("CaseSensitiveNames", true); }
			set { stateManager.SetPropertyValue("CaseSensitiveNames", true, value); }
		}
		/// <summary>
		/// If options is null or only a plain BookmarkOptions, the as-cast yields null and only
		/// base.Assign runs. Otherwise each value is copied through its setter into this object's
		/// own state manager rather than sharing the source's.
		/// </summary>
		public override void Assign(BaseOptions options) {
			base.Assign(options);
			ASPxRichEditBookmarkSettings bookmarkOptions = options as ASPxRichEditBookmarkSettings;
			if(bookmarkOptions != null) {
				Color = bookmarkOptions.Color;
				Visibility = bookmarkOptions.Visibility;
				ConflictNameResolution = bookmarkOptions.ConflictNameResolution;
				DisplayBookmarksInPdfNavigationPane = bookmarkOptions.DisplayBookmarksInPdfNavigationPane;
				CaseSensitiveNames = bookmarkOptions.CaseSensitiveNames;
			}
		}
	}
	/// <summary>
	/// Range-permission options following the same pattern: four overridden properties, each keyed
	/// by its own name in this instance's stateManager.
	/// </summary>
	public class ASPxRichEditRangePermissionSettings : RangePermissionOptions, ISettingsWithExternalStateManager {
		private RichEditOptionsStateManager stateManager = new RichEditOptionsStateManager();
		RichEditOptionsStateManager ISettingsWithExternalStateManager.StateManager { get { return stateManager; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override Color BracketsColor {
			// RangePermissionOptions.GetColor() is called on every get and set to supply the
			// default, so both accessors must keep using that same source.
			get { return stateManager.GetPropertyValue("BracketsColor", RangePermissionOptions.GetColor()); }
			set { stateManager.SetPropertyValue("BracketsColor", RangePermissionOptions.GetColor(), value); }
		}
		[DefaultValue(RichEditBookmarkVisibility.Auto), Description("Gets or sets whether the ranges with permissions are visually indicated.")]
		public override RichEditRangePermissionVisibility Visibility {
			get { return stateManager.GetPropertyValue("Visibility", RichEditRangePermissionVisibility.Auto); }
			set { stateManager.SetPropertyValue("Visibility", RichEditRangePermissionVisibility.Auto, value); }
		}
		[Description("Gets or sets the color of the visual marks (brackets) that indicate the start and the end of each editable range in a protected document with protection enabled.")]
		public override Color HighlightBracketsColor {
			// defaultHighlightBracketsColor and defaultHighlightColor are not declared in this
			// class, and like the bookmark color they cannot appear in a DefaultValue attribute.
			get { return stateManager.GetPropertyValue("HighlightBracketsColor", defaultHighlightBracketsColor); }
			set { stateManager.SetPropertyValue("HighlightBracketsColor", defaultHighlightBracketsColor, value); }
		}
		[Description("Gets or sets the color used to highlight each editable range in a protected document with protection enabled.")]
		public override Color HighlightColor {
			get { return stateManager.GetPropertyValue("HighlightColor", defaultHighlightColor); }
			set { stateManager.SetPropertyValue("HighlightColor", defaultHighlightColor, value); }
		}
		/// <summary>
		/// Copies all four properties when the source is this subclass; a plain
		/// RangePermissionOptions source gets only base.Assign.
		/// </summary>
		public override void Assign(BaseOptions options) {
			base.Assign(options);
			ASPxRichEditRangePermissionSettings permissionOptions = options as ASPxRichEditRangePermissionSettings;
			if(permissionOptions != null) {
				BracketsColor = permissionOptions.BracketsColor;
				Visibility = permissionOptions.Visibility;
				HighlightBracketsColor = permissionOptions.HighlightBracketsColor;
				HighlightColor = permissionOptions.HighlightColor;
			}
		}
	}
	/// <summary>
	/// Authentication values (email, group, password and user name) are stored as strings in this
	/// instance's state manager, each with string.Empty as its default.
	/// </summary>
	public class ASPxRichEditAuthenticationSettings : AuthenticationOptions, ISettingsWithExternalStateManager {
		private RichEditOptionsStateManager stateManager = new RichEditOptionsStateManager();
		RichEditOptionsStateManager ISettingsWithExternalStateManager.StateManager { get { return stateManager; } }
		[DefaultValue(""), Description("Gets or sets the email address used to authenticate a user if document protection is enabled."), NotifyParentProperty(true), Localizable(false)]
		public override string EMail {
			get { return stateManager.GetPropertyValue("EMail", string.Empty); }
			set { stateManager.SetPropertyValue("EMail", string.Empty, value); }
		}
		[DefaultValue(""), Description("Gets or sets a user group name used to authenticate a user if document protection is enabled."), NotifyParentProperty(true), Localizable(false)]
		public override string Group {
			get { return stateManager.GetPropertyValue("Group", string.Empty); }
			set { stateManager.SetPropertyValue("Group", string.Empty, value); }
		}
		/// <summary>
		/// Password is hidden from the designer and from serialization by these attributes, yet
		/// Assign still copies it like the other three strings.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override string Password {
			get { return stateManager.GetPropertyValue("Password", string.Empty); }
			set { stateManager.SetPropertyValue("Password", string.Empty, value); }
		}
		[DefaultValue(""), Description("Gets or sets a name used to authenticate a user if document protection is enabled."), NotifyParentProperty(true), Localizable(false)]
		public override string UserName {
			get { return stateManager.GetPropertyValue("UserName", string.Empty); }
			set { stateManager.SetPropertyValue("UserName", string.Empty, value); }
		}
		public override void Assign(BaseOptions options) {
			base.Assign(options);
			ASPxRichEditAuthenticationSettings authenticationOptions = options as ASPxRichEditAuthenticationSettings;
			if(authenticationOptions != null) {
				EMail = authenticationOptions.EMail;
				Group = authenticationOptions.Group;
				Password = authenticationOptions.Password;
				UserName = authenticationOptions.UserName;
			}
		}
	}
	/// <summary>
	/// Ruler options: Visibility defaults to Auto and the three Show flags default to true, with
	/// each default written in the DefaultValue attribute, the getter and the setter.
	/// </summary>
	public class ASPxRichEditHorizontalRulerSettings : HorizontalRulerOptions, ISettingsWithExternalStateManager {
		private RichEditOptionsStateManager stateManager = new RichEditOptionsStateManager();
		RichEditOptionsStateManager ISettingsWithExternalStateManager.StateManager { get { return stateManager; } }
		/// <summary>
		/// Changing a default means updating the attribute, the getter and the setter together.
		/// </summary>
		[DefaultValue(RichEditRulerVisibility.Auto), Description("Gets or sets whether the ruler is shown.")]
		public override RichEditRulerVisibility Visibility {
			get { return stateManager.GetPropertyValue("Visibility", RichEditRulerVisibility.Auto); }
			set { stateManager.SetPropertyValue("Visibility", RichEditRulerVisibility.Auto, value); }
		}
		[DefaultValue(true), Description("Gets or sets whether the left indent marker is visible.")]
		public override bool ShowLeftIndent {
			get { return stateManager.GetPropertyValue("ShowLeftIndent", true); }
			set { stateManager.SetPropertyValue("ShowLeftIndent", true, value); }
		}
		[DefaultValue(true), Description("Gets or sets whether the right indent marker is visible.")]
		public override bool ShowRightIndent {
			get { return stateManager.GetPropertyValue("ShowRightIndent", true); }
			set { stateManager.SetPropertyValue("ShowRightIndent", true, value); }
		}
		[DefaultValue(true), Description("Gets or sets whether tab stops are displayed in the horizontal ruler.")]
		public override bool ShowTabs {
			get { return stateManager.GetPropertyValue("ShowTabs", true); }
			set { stateManager.SetPropertyValue("ShowTabs", true, value); }
		}
		/// <summary>
		/// Copies the visibility and the three marker flags only when the source is this subclass;
		/// otherwise only the base part is copied.
		/// </summary>
		public override void Assign(BaseOptions options) {
			base.Assign(options);
			ASPxRichEditHorizontalRulerSettings rulerOptions = options as ASPxRichEditHorizontalRulerSettings;
			if(rulerOptions != null) {
				Visibility = rulerOptions.Visibility;
				ShowLeftIndent = rulerOptions.ShowLeftIndent;
				ShowRightIndent = rulerOptions.ShowRightIndent;
				ShowTabs = rulerOptions.ShowTabs;
			}
		}
	}
}
