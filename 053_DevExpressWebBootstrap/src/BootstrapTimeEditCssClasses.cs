/*
 * Supplies CSS class settings for the Bootstrap time editor and for the time part of a date
 * editor. The first class redirects the generic Control slot to the inherited TimeEdit value and
 * re-declares the spin icon classes with designer metadata. The second class derives from it, is
 * built without a control, and hides the members that do not apply there.
 */
namespace DevExpress.Web.Bootstrap
{
    using System.ComponentModel;

    public class BootstrapTimeEditCssClasses : BootstrapButtonEditCssClasses
    {
        public BootstrapTimeEditCssClasses(ASPxWebControl control) : base(control) { }
        #region PlaceHolders

        [DefaultValue(""), NotifyParentProperty(true), LocalizableAttribute(false), AutoFormatEnable, Description("Gets or sets the name of a CSS class applied to the Time Edit control's root element.")]
        public override string Control
        {
            get { return TimeEdit; }
            set { TimeEdit = value; }
        }

        [DefaultValue(""), NotifyParentProperty(true), LocalizableAttribute(false), AutoFormatEnable, Description("The CSS class of an icon displayed by the Time Edit control's increment button.")]
        public string IconIncrement
        {
            get { return base.IconIncrement; }
            set { base.IconIncrement = value; }
        }

        [DefaultValue(""), NotifyParentProperty(true), LocalizableAttribute(false), AutoFormatEnable, Description("The CSS class of an icon displayed by the Time Edit control's decrement button.")]
        public string IconDecrement
        {
            get { return base.IconDecrement; }
            set { base.IconDecrement = value; }
        }

        #endregion PlaceHolders
    }

    public class BootstrapDateEditTimeEditCssClasses : BootstrapTimeEditCssClasses
    {
        /// <summary>
        /// Passes null as the control, so instances of this class are created without a control
        /// reference.
        /// </summary>
        public BootstrapDateEditTimeEditCssClasses() : base(null) { }

        #region Unused Properties
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string Control
        {
            get { return base.Control; }
            set { base.Control = value; }
        }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string Caption
        {
            get { return base.Caption; }
            set { base.Caption = value; }
        }
        #endregion Unused Properties
    }
}
