/*
 * Defines the Bootstrap card view's toolbar, its item types and their design-time surface. The
 * toolbar swaps in a card-view root item and exposes typed Items plus its own CssClass, which
 * refreshes layout when it changes. The abstract item base maps Bootstrap-style members (CssClass,
 * IconCssClass, Command, Badge) onto the inherited menu item's style, image and command storage.
 * It also hides inherited menu members from designers and IntelliSense, and adds the lazily built
 * badge to view state and Assign. The concrete item layers Bootstrap-specific settings and a typed
 * child collection on top in the same way.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing.Design;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapCardViewToolbar : GridToolbar {
        /// <summary>
        /// Supplies a BootstrapCardViewToolbarRootItem bound to this toolbar in place of the base
        /// class's root item.
        /// </summary>
        protected override GridToolbarItem CreateRootItem() {
            return new BootstrapCardViewToolbarRootItem(this);
        }

        /// <summary>
        /// These inherited layout options are hidden from designers, IntelliSense and serialization
        /// while still delegating to the base value.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public bool EnableAdaptivity { get { return base.EnableAdaptivity; } set { base.EnableAdaptivity = value; } }

        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public GridToolbarItemAlign ItemAlign { get { return base.ItemAlign; } set { base.ItemAlign = value; } }

        /// <summary>
        /// Only casts base.Items to the Bootstrap collection type. Any other collection type throws
        /// InvalidCastException, and null passes through unchanged.
        /// </summary>
        [
        AutoFormatDisable,
        PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)),
        Description("Gets the collection of items within the toolbar and provides indexed access to them."),
        MergableProperty(false), NotifyParentProperty(true)
        ]
        new public BootstrapCardViewToolbarItemCollection Items { get { return (BootstrapCardViewToolbarItemCollection)base.Items; } }
        #region CSS
        [Description("Gets or sets the name of a CSS class applied to the toolbar element."), NotifyParentProperty(true),
        DefaultValue(""), AutoFormatDisable, Localizable(false)]
        public string CssClass {
            // Stored under the "CssClass" key with String.Empty as the default, so an unset class
            // reads as empty.
            get { return ((string)GetStringProperty("CssClass", String.Empty)); }
            set {
                // Only an actual change is stored and followed by LayoutChanged, so assigning the
                // same value again triggers no layout refresh.
                if(this.CssClass != value) {
                    SetStringProperty("CssClass", String.Empty, value);
                    LayoutChanged();
                }
            }
        }
        #endregion
        /// <summary>
        /// Copies the base toolbar state first. CssClass is copied only when the source is also a
        /// BootstrapCardViewToolbar, and because it goes through the setter, LayoutChanged fires
        /// only if the class differs.
        /// </summary>
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            BootstrapCardViewToolbar toolbar = source as BootstrapCardViewToolbar;
            if(toolbar != null) {
                this.CssClass = toolbar.CssClass;
            }
        }
    }

    public abstract class BootstrapCardViewToolbarItemBase : GridToolbarItem {
        private BootstrapBadgeProperties badge;

        /// <summary>
        /// Each argument goes through its property setter, so iconCssClass lands in
        /// Image.SpriteProperties.CssClass. This path calls the parameterless base constructor and
        /// is not bound to a toolbar here.
        /// </summary>
        public BootstrapCardViewToolbarItemBase(string text, string name, string iconCssClass) {
            Text = text;
            Name = name;
            IconCssClass = iconCssClass;
        }
        /// <summary>
        /// Used when an item is created for a specific toolbar. It passes the toolbar to the base
        /// and leaves text, name and icon unset.
        /// </summary>
        protected internal BootstrapCardViewToolbarItemBase(BootstrapCardViewToolbar toolbar) : base(toolbar) { }

        /// <summary>
        /// Casts the inherited Grid. A null Grid yields null, and a grid of another type throws
        /// InvalidCastException.
        /// </summary>
        protected internal new BootstrapCardView CardView { get { return (BootstrapCardView)base.Grid; } }
        protected override GridToolbarHelperBase ToolbarHelper {
            // Returns null instead of throwing when there is no card view, so callers must handle
            // a missing helper.
            get { return CardView == null ? null : CardView.ToolbarHelper; } 
        }

        #region Obsolete properties
        /// <summary>
        /// These inherited menu members are hidden from designers, IntelliSense and serialization,
        /// but still read and write the base values, so existing code that uses them keeps
        /// compiling.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public int AdaptivePriority { get { return base.AdaptivePriority; } set { base.AdaptivePriority = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public string AdaptiveText { get { return base.AdaptiveText; } set { base.AdaptiveText = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public bool EnableScrolling { get { return base.EnableScrolling; } set { base.EnableScrolling = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public MenuItemImageProperties Image { get { return base.Image; } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public MenuItemImageProperties SubMenuItemImage { get { return base.SubMenuItemImage; } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public ItemImageProperties PopOutImage { get { return base.PopOutImage; } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public MenuScrollButtonImageProperties ScrollUpButtonImage { get { return base.ScrollUpButtonImage; } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public MenuScrollButtonImageProperties ScrollDownButtonImage { get { return base.ScrollDownButtonImage; } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public ItemImageProperties SubMenuPopOutImage { get { return base.SubMenuPopOutImage; } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public MenuItemStyle ItemStyle { get { return base.ItemStyle; } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public MenuScrollButtonStyle ScrollButtonStyle { get { return base.ScrollButtonStyle; } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public MenuItemStyle SubMenuItemStyle { get { return base.SubMenuItemStyle; } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public MenuStyle SubMenuStyle { get { return base.SubMenuStyle; } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public MenuItemCollection Items { get { return base.Items; } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public ASPxMenuBase Menu { get { return base.Menu; } }
        #endregion

        [NotifyParentProperty(true), DefaultValue(BootstrapCardViewToolbarCommand.Custom),
        Description("Gets or sets a command to execute when the item is clicked.")]
        public new BootstrapCardViewToolbarCommand Command { get { return (BootstrapCardViewToolbarCommand)base.CommandInternal; } set { base.CommandInternal = value; } }
        protected override object DefaultCommand { get { return BootstrapCardViewToolbarCommand.Custom; } }

        #region CSS, HTML attributes, styles

        [DefaultValue(""), Description("Gets or sets the name of a CSS class applied to the toolbar item element."),
        AutoFormatDisable, Localizable(false), NotifyParentProperty(true)]
        public string CssClass {
            // Writes through to the hidden inherited ItemStyle, so this property and
            // ItemStyle.CssClass are one value.
            get { return ItemStyle.CssClass; }
            set { ItemStyle.CssClass = value; }
        }
        #endregion

        #region Properties affect images

        [DefaultValue(""), Localizable(false), AutoFormatDisable, NotifyParentProperty(true),
        Description("Gets or sets the CSS class of the icon displayed within the toolbar item.")]
        public string IconCssClass { get { return Image.SpriteProperties.CssClass; } set { Image.SpriteProperties.CssClass = value; } }
        #endregion

        #region Badge
        [NotifyParentProperty(true), AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Gets settings of a badge displayed within the item.")]
        public BootstrapBadgeProperties Badge {
            get {
                // Created on first access with this item as owner, so Badge never returns null.
                if(badge == null)
                    badge = new BootstrapBadgeProperties(this);
                return badge;
            }
        }
        #endregion

        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new BootstrapCardViewToolbarItemBase Parent { get { return (BootstrapCardViewToolbarItemBase)base.Parent; } }

        protected override IStateManager[] GetStateManagedObjects() {
            // Reading Badge here forces its creation. As a result every item adds a badge to the
            // merged view state list, even if it was never configured.
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), Badge); 
        }

        /// <summary>
        /// Base state is copied first. The badge is copied only from another
        /// BootstrapCardViewToolbarItemBase, and both badges are created on demand by the getter.
        /// </summary>
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            BootstrapCardViewToolbarItemBase item = source as BootstrapCardViewToolbarItemBase;
            if(item != null) {
                Badge.Assign(item.Badge);
            }
        }
    }

    public class BootstrapCardViewToolbarItem : BootstrapCardViewToolbarItemBase {
        /// <summary>
        /// Backing field for SettingsBootstrap; it stays null until the property is first read.
        /// </summary>
        private BootstrapToolbarItemBootstrapSpecificSettings settingsBootstrap;
        /// <summary>
        /// The constructor chain fills missing arguments with empty strings. For example, new
        /// BootstrapCardViewToolbarItem("Save") is the same as passing "Save", "" and "" to the
        /// three-argument form.
        /// </summary>
        public BootstrapCardViewToolbarItem() : this("") { }
        public BootstrapCardViewToolbarItem(string text) : this(text, "") { }
        public BootstrapCardViewToolbarItem(string text, string name) : this(text, name, "") { }
        public BootstrapCardViewToolbarItem(string text, string name, string iconCssClass)
            : base(text, name, iconCssClass) {
        }
        /// <summary>
        /// Owner-bound constructor that skips the text, name and icon assignments.
        /// </summary>
        protected internal BootstrapCardViewToolbarItem(BootstrapCardViewToolbar owner) : base(owner) { }

        [AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Provides access to a Card View toolbar item's rendering settings affecting features specific to the Bootstrap framework."),
        NotifyParentProperty(true)]
        public BootstrapToolbarItemBootstrapSpecificSettings SettingsBootstrap {
            get {
                // Built lazily with this item as owner, so the property never returns null.
                if(settingsBootstrap == null)
                    settingsBootstrap = new BootstrapToolbarItemBootstrapSpecificSettings(this);
                return settingsBootstrap;
            }
        }
        /// <summary>
        /// The cast holds when base.Items is the collection CreateItemsCollection returns;
        /// otherwise it throws InvalidCastException.
        /// </summary>
        [
        AutoFormatDisable,
        PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Gets a collection that contains child items of the current toolbar item."),
        MergableProperty(false), NotifyParentProperty(true)
        ]
        new public BootstrapCardViewToolbarMenuItemCollection Items { get { return (BootstrapCardViewToolbarMenuItemCollection)base.Items; } }
        /// <summary>
        /// The base Assign already copies the badge and the inherited settings. This override adds
        /// SettingsBootstrap, but only when the source is also a BootstrapCardViewToolbarItem.
        /// </summary>
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            BootstrapCardViewToolbarItem item = source as BootstrapCardViewToolbarItem;
            if(item != null) {
                SettingsBootstrap.Assign(item.SettingsBootstrap);
            }
        }

        /// <summary>
        /// Child items are kept in a BootstrapCardViewToolbarMenuItemCollection owned by this item,
        /// which is the type the typed Items property casts to.
        /// </summary>
        protected override MenuItemCollection CreateItemsCollection() {
            return new BootstrapCardViewToolbarMenuItemCollection(this);
        }

        protected override IStateManager[] GetStateManagedObjects() {
            // The base list already holds the badge. Reading SettingsBootstrap here creates it, so
            // both objects are always in the merged view state list.
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), SettingsBootstrap);
        }
    }
}
