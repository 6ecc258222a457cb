/*
 * Supports dialog layouts built with Bootstrap form layout items. A wrapper control adds a CSS
 * class and uses a root div only when it has wrapper siblings. Decoration objects hold width, CSS
 * classes, caption and tab settings and apply them to the matching item, group or tabbed-group
 * kind; each Apply overload handles one kind of element. A column-span info object starts every
 * breakpoint at 12 and copies its spans onto an item only when that item has no span of its own.
 */
using System.Linq;
using System.Web.UI;
using DevExpress.Utils;
using DevExpress.Web.Internal;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap.Internal {
	/// <summary>
	/// Container control that wraps dialog content in a div marked with the dxbs-dialog-cw class.
	/// </summary>
	public class BootstrapDialogControlWrapper : ASPxInternalWebControl {
		/// <summary>
		/// Returns a new instance of the nested control class, which adds nothing to
		/// ASPxInternalWebControl.
		/// </summary>
		public static System.Web.UI.WebControls.WebControl CreateSeparator() { return new EmptyControlSeparator(); }

		class EmptyControlSeparator : ASPxInternalWebControl {
		}

		/// <summary>
		/// Counts wrapper siblings under the same parent, including this one. A lone wrapper gives
		/// 1, so the check fails; two or more wrappers give true.
		/// </summary>
		protected override bool HasRootTag() { return Parent.Controls.OfType<BootstrapDialogControlWrapper>().Count() > 1; }
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
		protected override void PrepareControlHierarchy() {
			RenderUtils.AppendDefaultDXClassName(this, "dxbs-dialog-cw");
		}
	}

	/// <summary>
	/// Base decoration: it carries only a width, and it applies that width only when the width is
	/// not empty.
	/// </summary>
	public class BootstrapDialogLayoutElementDecoration : IDialogLayoutElementDecoration {
		/// <summary>
		/// Explicit interface member whose getter always returns an empty string and whose setter
		/// discards the value.
		/// </summary>
		string IDialogLayoutElementDecoration.ParentContainerStyleCssClass { get { return string.Empty; } set { } }
		public System.Web.UI.WebControls.Unit Width { get; set; }
		/// <summary>
		/// Copies only Width; subclasses extend this with their own settings.
		/// </summary>
		public virtual void Assign(BootstrapDialogLayoutElementDecoration source) {
			Width = source.Width;
		}
		public virtual void Apply(BootstrapDialogLayoutItem item) {
			if(!Width.IsEmpty)
				item.Width = Width;
		}
		public virtual void Apply(BootstrapDialogLayoutGroup group) {
			if(!Width.IsEmpty)
				group.Width = Width;
		}
		public virtual void Apply(BootstrapDialogTabbedLayoutGroup group) {
			if(!Width.IsEmpty)
				group.Width = Width;
		}
	}

	/// <summary>
	/// Decoration for the dialog button row. The item overload sets the control CSS class without
	/// calling base, so Width is not applied; the group overloads do nothing.
	/// </summary>
	public class BootstrapDialogLayoutButtonsGroupDecoration : BootstrapDialogLayoutElementDecoration {
		public override void Apply(BootstrapDialogLayoutItem item) {
			item.CssClasses.Control = "dxbs-dialog-btn-group";
		}
		public override void Apply(BootstrapDialogLayoutGroup group) {			
		}
		public override void Apply(BootstrapDialogTabbedLayoutGroup group) {
		}
	}

	/// <summary>
	/// Item decoration that adds CSS classes, caption and help-text positions and an optional
	/// caption visibility.
	/// </summary>
	public class BootstrapDialogLayoutItemDecoration : BootstrapDialogLayoutElementDecoration {
		public BootstrapDialogLayoutItemDecoration() {
			CssClasses = new BootstrapFormLayoutItemCssClasses();
		}
		public BootstrapLayoutItemHelpTextPosition HelpTextPosition { get; set; }
		public BootstrapLayoutItemCaptionPosition CaptionPosition { get; set; }
		public BootstrapFormLayoutItemCssClasses CssClasses { get; private set; }
		public DefaultBoolean? ShowCaption { get; set; }
		/// <summary>
		/// Applies the base width first, then copies the CSS classes. Both positions are always
		/// written, even at their defaults, while ShowCaption is written only when it has a value.
		/// </summary>
		public override void Apply(BootstrapDialogLayoutItem item) {
			base.Apply(item);
			item.CssClasses.Assign(CssClasses);
			item.CaptionSettings.Position = CaptionPosition;
			item.HelpTextSettings.Position = HelpTextPosition;
			if(ShowCaption != null)
				item.ShowCaption = (DefaultBoolean)ShowCaption;
		}
		/// <summary>
		/// Copies the item-specific settings only when the source is also an item decoration; any
		/// other source contributes only its Width.
		/// </summary>
		public override void Assign(BootstrapDialogLayoutElementDecoration source) {
			base.Assign(source);
			BootstrapDialogLayoutItemDecoration itemDecoration = source as BootstrapDialogLayoutItemDecoration;
			if (itemDecoration != null) {
				CssClasses.Assign(itemDecoration.CssClasses);
				CaptionPosition = itemDecoration.CaptionPosition;
				HelpTextPosition = itemDecoration.HelpTextPosition;
				ShowCaption = itemDecoration.ShowCaption;
			}
		}
	}

	/// <summary>
	/// Group decoration that adds CSS classes, a decoration style and an optional caption
	/// visibility.
	/// </summary>
	public class BootstrapDialogLayoutGroupDecoration : BootstrapDialogLayoutElementDecoration {
		public BootstrapDialogLayoutGroupDecoration() {
			CssClasses = new BootstrapFormLayoutGroupCssClasses();
		}
		public BootstrapFormLayoutGroupCssClasses CssClasses { get; private set; }
		public BootstrapLayoutGroupDecoration Decoration { get; set; }
		public DefaultBoolean? ShowCaption { get; set; }
		public override void Apply(BootstrapDialogLayoutGroup group) {
			base.Apply(group);
			// Always assigned, so a null Decoration here overwrites whatever the group had.
			group.Decoration = Decoration;
			group.CssClasses.Assign(CssClasses);
			if(ShowCaption != null)
				group.ShowCaption = (DefaultBoolean)ShowCaption;
		}
		public override void Assign(BootstrapDialogLayoutElementDecoration source) {
			base.Assign(source);
			BootstrapDialogLayoutGroupDecoration grDecoration = source as BootstrapDialogLayoutGroupDecoration;
			if (grDecoration != null) {
				CssClasses.Assign(grDecoration.CssClasses);
				Decoration = grDecoration.Decoration;
				ShowCaption = grDecoration.ShowCaption;
			}
		}
	}

	/// <summary>
	/// Tabbed-group decoration. It builds its own page-control properties and tab-page settings,
	/// backed by a new page control and style, to hold values until Apply copies them.
	/// </summary>
	public class BootstrapDialogLayoutTabbedGroupDecoration : BootstrapDialogLayoutElementDecoration {
		public BootstrapDialogLayoutTabbedGroupDecoration() {
			CssClasses = new BootstrapFormTabbedLayoutGroupCssClasses();
			Properties = new BootstrapPageControlProperties(null);
			SettingsTabPages = new BootstrapTabbedLayoutGroupTabPageSettings(new BootstrapPageControl(), Properties, new TabControlStyle());
		}
		protected BootstrapPageControlProperties Properties { get; private set; }
		public BootstrapFormTabbedLayoutGroupCssClasses CssClasses { get; private set; }
		public BootstrapTabbedLayoutGroupTabPageSettings SettingsTabPages { get; private set; }
		public int ActiveTabIndex { get; set; }

		public override void Apply(BootstrapDialogTabbedLayoutGroup group) {
			base.Apply(group);
			group.CssClasses.Assign(CssClasses);
			group.SettingsTabPages.Assign(SettingsTabPages);
			group.PageControlProperties.Assign(Properties);
			// Always written; a decoration left at its default sets tab index 0.
			group.ActiveTabIndex = ActiveTabIndex;
		}
		public override void Assign(BootstrapDialogLayoutElementDecoration source) {
			base.Assign(source);
			BootstrapDialogLayoutTabbedGroupDecoration tabbedGrDecoration = source as BootstrapDialogLayoutTabbedGroupDecoration;
			if (tabbedGrDecoration != null) {
				Properties.Assign(tabbedGrDecoration.Properties);
				CssClasses.Assign(tabbedGrDecoration.CssClasses);
				SettingsTabPages.Assign(tabbedGrDecoration.SettingsTabPages);
				ActiveTabIndex = tabbedGrDecoration.ActiveTabIndex;
			}
		}
	}
	/// <summary>
	/// Column-span defaults for dialog items, set to 12 at every breakpoint, the full width of the
	/// 0 to 12 span range used by the Bootstrap layout item.
	/// </summary>
	public class BootstrapDialogLayoutItemColSpanInfo : ILayoutItemColSpanInfo, ILayoutItemColSpanConfig {
		public BootstrapDialogLayoutItemColSpanInfo() {
			ColSpanLg = 12;
			ColSpanMd = 12;
			ColSpanSm = 12;
			ColSpanXl = 12;
			ColSpanXs = 12;
		}
		public int ColSpanLg { get; set; }
		public int ColSpanMd { get; set; }
		public int ColSpanSm { get; set; }
		public int ColSpanXl { get; set; }
		public int ColSpanXs { get; set; }
		public bool BeginRow { get; set; }
		public void Assign(ILayoutItemColSpanConfig source) { Assign(source, this); }
		/// <summary>
		/// Applies only when the item's five spans add up to less than 1. For items whose setters
		/// keep values in the 0 to 12 range, that means all are 0. An item with ColSpanMd = 4 has a
		/// sum of 4 and keeps its own spans and BeginRow.
		/// </summary>
		public void Apply(ILayoutItemColSpanConfig item) {
			bool areAllDefault = item.ColSpanLg + item.ColSpanMd + item.ColSpanSm + item.ColSpanXl + item.ColSpanXs < 1;
			if(areAllDefault)
				this.Assign(this, item);
		}
		/// <summary>
		/// Copies all five spans and BeginRow from source to target. When the target is a layout
		/// item, its own setters do the range checks.
		/// </summary>
		protected void Assign(ILayoutItemColSpanConfig source, ILayoutItemColSpanConfig target) {
			target.ColSpanLg = source.ColSpanLg;
			target.ColSpanMd = source.ColSpanMd;
			target.ColSpanSm = source.ColSpanSm;
			target.ColSpanXl = source.ColSpanXl;
			target.ColSpanXs = source.ColSpanXs;
			target.BeginRow = source.BeginRow;
		}
	}
}
