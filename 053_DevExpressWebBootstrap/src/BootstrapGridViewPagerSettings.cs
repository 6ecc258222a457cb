/*
 * Adapts the grid pager settings to Bootstrap rendering. Each button and the page-size item are
 * built as Bootstrap subtypes by the Create overrides, and the matching public properties cast the
 * base objects back to those subtypes. Image and separator options are fixed off, and the endless
 * paging mode is refused. The casts hold only while each base property returns the object its
 * factory override produced; any other type makes the getter throw InvalidCastException.
 */
using System;
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewPagerSettings : ASPxGridViewPagerSettings {
        /// <summary>
        /// Accepts only a BootstrapGridView, so these settings cannot be attached to a plain grid
        /// through this constructor.
        /// </summary>
        public BootstrapGridViewPagerSettings(BootstrapGridView grid) : base(grid) { }

        [Description("Gets or sets the pattern used to format the text of the numeric button that corresponds to the selected page."), DefaultValue("{0}")]
        public override string CurrentPageNumberFormat {
            // Both accessors use "{0}" as the default, matching the DefaultValue attribute. Read
            // as a composite format pattern, page 3 renders as "3", while a pattern such as
            // "[{0}]" renders as "[3]".
            get { return GetStringProperty("CurrentPageNumberFormat", "{0}"); }
            set { SetStringProperty("CurrentPageNumberFormat", "{0}", value); }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public override bool ShowDefaultImages {
            // Always reports false and discards assignments, so default images never turn on here.
            // The attributes hide it from the designer, IntelliSense and markup persistence.
            get { return false; }
            set { }
        }

        [Description("Gets or sets whether page-mode navigation is enabled."), DefaultValue(GridViewPagerMode.ShowPager), NotifyParentProperty(true), AutoFormatDisable]
        public new GridViewPagerMode Mode {
            get { return base.Mode; }
            set {
                // The check runs before the base assignment, so a rejected value leaves the
                // previous mode in place. Because Mode hides the base property rather than
                // overriding it, the check applies only when it is set through this type.
                if(value == GridViewPagerMode.EndlessPaging) {
                    throw new NotImplementedException("BootstrapGridView doesn't support the EndlessPaging mode yet");
                }
                base.Mode = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public override bool ShowSeparators {
            // Fixed at false with a setter that does nothing, and hidden the same way as
            // ShowDefaultImages.
            get { return false; }
            set { }
        }

        /// <summary>
        /// A hard cast: it throws InvalidCastException if base.AllButton is not the object built by
        /// CreateAllButtonProperties. The other button properties and PageSizeItemSettings below
        /// follow the same pattern.
        /// </summary>
        [Description("Gets the All button's settings."), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable]
        public new BootstrapAllButtonProperties AllButton { get { return (BootstrapAllButtonProperties)base.AllButton; } }

        [Description("Gets the First button's settings."), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable]
        public new BootstrapFirstButtonProperties FirstPageButton { get { return (BootstrapFirstButtonProperties)base.FirstPageButton; } }

        [Description("Gets the Last button's settings."), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable]
        public new BootstrapLastButtonProperties LastPageButton { get { return (BootstrapLastButtonProperties)base.LastPageButton; } }

        [Description("Gets the Next button's settings."), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable]
        public new BootstrapNextButtonProperties NextPageButton { get { return (BootstrapNextButtonProperties)base.NextPageButton; } }

        [Description("Gets the Previous button's settings."), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable]
        public new BootstrapPrevButtonProperties PrevPageButton { get { return (BootstrapPrevButtonProperties)base.PrevPageButton; } }

        [Description("Gets the Page Size Item element's settings."), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable]
        public new BootstrapPageSizeItemSettings PageSizeItemSettings { get { return (BootstrapPageSizeItemSettings)base.PageSizeItemSettings; } }

        /// <summary>
        /// Each factory override returns the Bootstrap subtype that the matching public property
        /// casts to. Changing a return type here means changing that cast too.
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

        /// <summary>
        /// Pairs with PageSizeItemSettings above, and passes the owner through unchanged.
        /// </summary>
        protected override PageSizeItemSettings CreatePageSizeItemSettings(IPropertiesOwner owner) {
            return new BootstrapPageSizeItemSettings(owner);
        }
    }
}
