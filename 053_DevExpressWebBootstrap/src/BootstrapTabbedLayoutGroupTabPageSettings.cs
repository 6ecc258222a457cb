/*
 * Tab page settings for Bootstrap tabbed layout groups. Hot-tracking, tab scrolling, scroll-button
 * spacing and the space templates are re-declared only to hide them from the designer,
 * IntelliSense and serialization, and they still pass reads and writes to the base. The cookie
 * options have no storage of their own. They read and write the BootstrapPageControlProperties
 * passed to the constructor, so anything else holding that properties object sees the same values.
 */
using DevExpress.Web.Internal;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapTabbedLayoutGroupTabPageSettings : TabbedLayoutGroupTabPageSettings {
        /// <summary>
        /// Requiring the Bootstrap properties type here is what lets the PageControlProperties cast
        /// below succeed, provided the base returns the object it was given.
        /// </summary>
        public BootstrapTabbedLayoutGroupTabPageSettings(ASPxPageControl pageControl, BootstrapPageControlProperties pageControlProperties, TabControlStyle pageControlStyle)
            : base(pageControl, pageControlProperties, pageControlStyle) { }
        /// <summary>
        /// Protected, so only this class and subclasses use the narrowed type to reach the cookie
        /// options.
        /// </summary>
        protected new BootstrapPageControlProperties PageControlProperties {
            get { return (BootstrapPageControlProperties)base.PageControlProperties; }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new bool EnableHotTrack {
            get { return base.EnableHotTrack; }
            set { base.EnableHotTrack = value; }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new bool EnableTabScrolling {
            get { return base.EnableTabScrolling; }
            set { base.EnableTabScrolling = value; }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new Unit ScrollButtonsIndent {
            get { return base.ScrollButtonsIndent; }
            set { base.ScrollButtonsIndent = value; }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new Unit ScrollButtonSpacing {
            get { return base.ScrollButtonSpacing; }
            set { base.ScrollButtonSpacing = value; }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override ITemplate SpaceAfterTabsTemplate {
            get { return base.SpaceAfterTabsTemplate; }
            set { base.SpaceAfterTabsTemplate = value; }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override ITemplate SpaceBeforeTabsTemplate {
            get { return base.SpaceBeforeTabsTemplate; }
            set { base.SpaceBeforeTabsTemplate = value; }
        }

        [Category("Behavior"), NotifyParentProperty(true), AutoFormatDisable]
        [DefaultValue(false)]
        [Description("Gets or sets a value that specifies whether cookies are used to persist the information about the control.")]
        public bool SaveStateToCookies {
            // Delegates to the shared properties object, so changing this flag also changes it for
            // the page control that uses those properties.
            get { return PageControlProperties.SaveStateToCookies; }
            set { PageControlProperties.SaveStateToCookies = value; }
        }

        [Category("Behavior"), NotifyParentProperty(true), AutoFormatDisable]
        [DefaultValue("")]
        [Localizable(false)]
        [Description("Gets or sets the name (identifier) of the cookie in which the control's state is persisted.")]
        public string SaveStateToCookiesID {
            // Delegates in the same way as SaveStateToCookies; an empty string is the stored
            // default.
            get { return PageControlProperties.SaveStateToCookiesID; }
            set { PageControlProperties.SaveStateToCookiesID = value; }
        }
    }
}
