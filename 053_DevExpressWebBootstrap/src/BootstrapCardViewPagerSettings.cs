/*
 * Pager settings for the Bootstrap card view. The factory overrides create five button property
 * groups and the page size item as Bootstrap types, and the matching new getters cast the base
 * objects back to those types, so the two must stay paired. Page size is routed through
 * ItemsPerPage into the flow layout settings. The table and breakpoints layouts are hidden,
 * default images and separators are forced off, and the Mode setter refuses endless paging.
 */
using System;
using System.ComponentModel;
using System.Drawing.Design;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls.WebParts;
using DevExpress.Data;
using DevExpress.Utils.Design;
using DevExpress.Utils.Text.Internal;
using DevExpress.Web;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapCardViewPagerSettings : ASPxCardViewPagerSettings {
		/// <summary>
		/// Accepts only a BootstrapCardView, so a plain card view cannot be passed to this
		/// constructor.
		/// </summary>
		public  BootstrapCardViewPagerSettings(BootstrapCardView grid)
			: base(grid) {
		}

		/// <summary>
		/// Each typed getter is a cast of the base property. It throws InvalidCastException if the
		/// base object was not produced by the corresponding Create override below.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty)]
		[Description("Gets the All button's settings.")]
		public new BootstrapAllButtonProperties AllButton { get { return (BootstrapAllButtonProperties)base.AllButton; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty)]
		[Description("Gets the First button's settings.")]
		public new BootstrapFirstButtonProperties FirstPageButton { get { return (BootstrapFirstButtonProperties)base.FirstPageButton; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty)]
		[Description("Gets the Last button's settings.")]
		public new BootstrapLastButtonProperties LastPageButton { get { return (BootstrapLastButtonProperties)base.LastPageButton; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty)]
		[Description("Gets the Next button's settings.")]
		public new BootstrapNextButtonProperties NextPageButton { get { return (BootstrapNextButtonProperties)base.NextPageButton; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty)]
		[Description("Gets the Previous button's settings.")]
		public new BootstrapPrevButtonProperties PrevPageButton { get { return (BootstrapPrevButtonProperties)base.PrevPageButton; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty)]
		[Description("Gets the Page Size Item element's settings.")]
		public new BootstrapCardViewPageSizeItemSettings PageSizeItemSettings { get { return (BootstrapCardViewPageSizeItemSettings)base.PageSizeItemSettings; } }
		/// <summary>
		/// Reads and writes the value kept under the key "CurrentPageNumberFormat", falling back to
		/// "{0}" when none is stored. As a format pattern, "{0}" renders page 3 as just "3", while
		/// "Page {0}" would render "Page 3".
		/// </summary>
		[DefaultValue("{0}"), Description("Gets or sets the pattern used to format the text of the numeric button that corresponds to the selected page.")]
		public override string CurrentPageNumberFormat {
			get { return GetStringProperty("CurrentPageNumberFormat", "{0}"); }
			set { SetStringProperty("CurrentPageNumberFormat", "{0}", value); }
		}
		/// <summary>
		/// Has no storage of its own: the value lives in SettingsFlowLayout, which
		/// CreateFlowLayoutSettings makes a Bootstrap flow layout object. DefaultValue(6) only
		/// tells the designer what to omit from markup; the starting value comes from the flow
		/// layout settings.
		/// </summary>
		[AutoFormatDisable, NotifyParentProperty(true), DefaultValue(6), Description("Gets or sets the number of items that a page displays in flow mode.")]
		public int ItemsPerPage { get { return SettingsFlowLayout.ItemsPerPage; } set { SettingsFlowLayout.ItemsPerPage = value; } }
		/// <summary>
		/// Base pager code that reads or writes PageSize therefore works on the flow layout's items
		/// per page. For example, setting PageSize to 12 makes ItemsPerPage and
		/// SettingsFlowLayout.ItemsPerPage both 12.
		/// </summary>
		protected internal override int PageSize { get { return ItemsPerPage; } set { ItemsPerPage = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CardViewFlowLayoutSettings SettingsFlowLayout { get { return base.SettingsFlowLayout; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CardViewTableLayoutSettings SettingsTableLayout { get { return base.SettingsTableLayout; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CardViewBreakpointsLayoutSettings SettingsBreakpointsLayout { get { return base.SettingsBreakpointsLayout; } }
		/// <summary>
		/// The getter always returns false and the setter discards its value, so assigning true has
		/// no effect and the option cannot be turned on.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool ShowDefaultImages { get { return false; } set { } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool ShowSeparators { get { return false; } set { } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CardViewEndlessPagingMode EndlessPagingMode { get { return base.EndlessPagingMode; } set { base.EndlessPagingMode = value; } }
		/// <summary>
		/// The check runs before base.Mode is assigned, so requesting EndlessPaging throws
		/// NotImplementedException and leaves the previous mode in place. Any other value passes
		/// through to the base.
		/// </summary>
		[AutoFormatDisable, NotifyParentProperty(true), DefaultValue(GridViewPagerMode.ShowPager), Description("Gets or sets whether page-mode navigation is enabled.")]
		public new GridViewPagerMode Mode {
			get { return base.Mode; }
			set {
				if(value == GridViewPagerMode.EndlessPaging)
					throw new NotImplementedException("BootstrapCardView doesn't support the EndlessPaging mode yet");
				base.Mode = value;
			}
		}

		/// <summary>
		/// These overrides of the base factory hooks each return the Bootstrap subclass, which lets
		/// the typed getters above cast them.
		/// </summary>
		protected override AllButtonProperties CreateAllButtonProperties(IPropertiesOwner owner) {
			return new BootstrapAllButtonProperties(owner);
		}
		protected override FirstButtonProperties CreateFirstButtonProperties(IPropertiesOwner owner) {
			return new BootstrapFirstButtonProperties(owner);
		}
		protected override LastButtonProperties CreateLastButtonProperties(IPropertiesOwner owner) {
			return new BootstrapLastButtonProperties(owner);
		}
		protected override NextButtonProperties CreateNextButtonProperties(IPropertiesOwner owner) {
			return new BootstrapNextButtonProperties(owner);
		}
		protected override PrevButtonProperties CreatePrevButtonProperties(IPropertiesOwner owner) {
			return new BootstrapPrevButtonProperties(owner);
		}
		protected override PageSizeItemSettings CreatePageSizeItemSettings(IPropertiesOwner owner) {
			return new BootstrapCardViewPageSizeItemSettings(owner);
		}
		/// <summary>
		/// Supplies the flow layout object that holds ItemsPerPage. It is built from Grid, not from
		/// an IPropertiesOwner like the button factories.
		/// </summary>
		protected override CardViewFlowLayoutSettings CreateFlowLayoutSettings() {
			return new BootstrapCardViewFlowLayoutSettings(Grid);
		}
	}
}
