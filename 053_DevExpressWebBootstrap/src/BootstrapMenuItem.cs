/*
 * Menu item type for the Bootstrap menu. It hides the base item's image, style, scrolling and
 * adaptive members from designers and serialization while still forwarding them to the base, and
 * adds a badge and CSS-class properties. Icons are a CSS class on the base image's sprite settings
 * rather than an image URL. For that reason the constructors pass an empty image URL and then
 * assign IconCssClass. Children are held in a BootstrapMenuItemCollection, so Items and Parent can
 * cast back to the Bootstrap types. The lazily created badge takes part in view state and in
 * Assign, and its text is HTML-encoded through the owning menu.
 */
using System.Web.UI.WebControls;
namespace DevExpress.Web.Bootstrap {
    using System.ComponentModel;
    using System.Web.UI;
    using DevExpress.Utils.Menu;
    using DevExpress.Web;
    using DevExpress.Web.Internal;
    using DevExpress.Web.Bootstrap.Internal;
    using System.Security.Permissions;
    using DevExpress.Utils;

    public class BootstrapMenuItem : MenuItem, IBSBadgeOwner {
        /// <summary>
        /// Created on first read of Badge and owned by this item.
        /// </summary>
        private BootstrapBadgeProperties badge;

        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new int AdaptivePriority {
            get { return base.AdaptivePriority; }
            set { base.AdaptivePriority = value; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new string AdaptiveText { 
            get { return base.AdaptiveText; } 
            set { base.AdaptiveText = value; } 
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new bool DropDownMode {
            get { return base.DropDownMode;  }
            set { base.DropDownMode = value; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new bool EnableScrolling { 
            get { return base.EnableScrolling; } 
            set { base.EnableScrolling = value; } 
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new MenuItemImageProperties Image {
            get { return base.Image; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new MenuItemImageProperties SubMenuItemImage {
            get { return base.SubMenuItemImage; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new ItemImageProperties PopOutImage {
            get { return base.PopOutImage; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new MenuScrollButtonImageProperties ScrollUpButtonImage {
            get { return base.ScrollUpButtonImage; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new MenuScrollButtonImageProperties ScrollDownButtonImage {
            get { return base.ScrollDownButtonImage; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new ItemImageProperties SubMenuPopOutImage {
            get { return base.SubMenuPopOutImage; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new MenuItemStyle ItemStyle {
            get { return base.ItemStyle; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new MenuScrollButtonStyle ScrollButtonStyle {
            get { return base.ScrollButtonStyle; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new MenuItemStyle SubMenuItemStyle {
            get { return base.SubMenuItemStyle; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new MenuStyle SubMenuStyle {
            get { return base.SubMenuStyle; }
        }

        [MergableProperty(false), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatDisable(), 
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets a collection that contains the submenu items of the current menu item."), NotifyParentProperty(true)]
        public new BootstrapMenuItemCollection Items { get { return (BootstrapMenuItemCollection)base.Items; } }
        
        [NotifyParentProperty(true),       
        Description("Gets settings of a badge displayed within the menu item."), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty)]
        public BootstrapBadgeProperties Badge {
            get {
                if(badge == null) {
                    // Built with this item as its owner, which lets the badge call back through
                    // IBSBadgeOwner.
                    badge = new BootstrapBadgeProperties(this);
                }
                return badge;
            }
        }        
        [Localizable(false), AutoFormatDisable, DefaultValue(""), Description("Gets or sets the name of a CSS class applied to the menu item element.")]
        public string CssClass {
            // Stored on the base ItemStyle, which is hidden from designers but still holds the
            // value.
            get { return ItemStyle.CssClass; }
            set { ItemStyle.CssClass = value;  }
        }
        
        [DefaultValue(""), AutoFormatDisable, Localizable(false), Description("Gets or sets the CSS class of the icon displayed within the menu item.")]
        public string IconCssClass {
            // The icon is kept as the sprite CSS class of the base image, so the base image
            // rendering carries it.
            get { return Image.SpriteProperties.CssClass;  }
            set { Image.SpriteProperties.CssClass = value; }
        }
        [DefaultValue(""), AutoFormatDisable, Localizable(false), Description("Gets or sets the name of a CSS class applied to the item's text.")]
        public string TextCssClass {
            // Kept in the item's own property state with an empty default. CssClass and
            // IconCssClass instead live in base objects, and Assign copies this one explicitly.
            get { return GetStringProperty("TextCssClass", string.Empty); }
            set { SetStringProperty("TextCssClass", string.Empty, value); }
        }

        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new BootstrapMenuItem Parent { get { return (BootstrapMenuItem)base.Parent; } }
        
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new ASPxMenuBase Menu {
            get { return base.Menu; }
        }
        
        public BootstrapMenuItem() {}
        public BootstrapMenuItem(string text) : base(text) {}
        public BootstrapMenuItem(string text, string name) : base(text, name) {}
        /// <summary>
        /// An empty string goes to the base as image URL, and the icon class is stored through
        /// IconCssClass. For example, ("Home", "home", "icon-home") gives Text "Home", Name "home"
        /// and sprite class "icon-home".
        /// </summary>
        public BootstrapMenuItem(string text, string name, string iconCssClass) : base(text, name, string.Empty) { this.IconCssClass = iconCssClass; }
        public BootstrapMenuItem(string text, string name, string iconCssClass, string navigateUrl) : base(text, name, string.Empty, navigateUrl) { this.IconCssClass = iconCssClass;}
        public BootstrapMenuItem(string text, string name, string iconCssClass, string navigateUrl, string target) : base(text, name, string.Empty, navigateUrl, target) { this.IconCssClass = iconCssClass;}
        /// <summary>
        /// Used by BootstrapMenu.CreateRootItem to build the root item tied to its menu.
        /// </summary>
        protected internal BootstrapMenuItem(ASPxMenuBase menuControl) : base(menuControl) {}
        protected override MenuItemCollection CreateItemsCollection() {
            // Makes every child collection a BootstrapMenuItemCollection, which the Items cast
            // relies on.
            return new BootstrapMenuItemCollection(this);
        }
        protected override IStateManager[] GetStateManagedObjects() {
            // Reading Badge here creates it if needed, so its state is tracked and restored with
            // the base objects.
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), Badge);
        }
        public override void Assign(CollectionItem source) {
            // Base members are copied first. Badge and TextCssClass are copied only when the
            // source is also a BootstrapMenuItem; otherwise they keep their current values.
            base.Assign(source);
            BootstrapMenuItem target = source as BootstrapMenuItem;
            if(target != null) {
                this.Badge.Assign(target.Badge);
                this.TextCssClass = target.TextCssClass;
            }
        }
        string IBSBadgeOwner.ProcessBadgeText(string text) {
            // Badge text is encoded with the owning menu's HTML encoder before it is rendered.
            return Menu.HtmlEncode(text);
        }
    }

    /// <summary>
    /// Scheduler variant whose only addition is an explicit IDXMenuItemBase BeginGroup. It forwards
    /// to the base BeginGroup, so scheduler menu code can mark group starts through the interface.
    /// </summary>
    public class BootstrapSchedulerMenuItem : BootstrapMenuItem, IDXMenuCheckItem<DevExpress.XtraScheduler.SchedulerMenuItemId> {
        public BootstrapSchedulerMenuItem() : base() { }

        bool IDXMenuItemBase<DevExpress.XtraScheduler.SchedulerMenuItemId>.BeginGroup { get { return base.BeginGroup; } set { base.BeginGroup = value; } }
    }
}
