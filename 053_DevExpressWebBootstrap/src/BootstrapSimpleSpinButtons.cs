/*
 * Adapts SimpleSpinButtons for the Bootstrap editors without changing how it behaves. Both
 * constructors forward to the base. The only members it adds are `new` declarations that pass
 * straight through to the base, with attributes that keep them out of the property grid,
 * IntelliSense and designer serialization. BootstrapTimeEditProperties.CreateSpinButtons builds
 * this type, and its SpinButtons getter casts the base object back to it.
 */
namespace DevExpress.Web.Bootstrap
{
    using System;
    using System.ComponentModel;
    using System.Drawing.Design;
    using System.Web.UI;
    using System.Web.UI.WebControls;
    using DevExpress.Data.Internal;
    using DevExpress.Data.Utils;
    using DevExpress.Utils;
    using DevExpress.Utils.Design;
    using DevExpress.Utils.Serializing;
    using DevExpress.Web.Internal;

    public class BootstrapSimpleSpinButtons : SimpleSpinButtons
    {
        public BootstrapSimpleSpinButtons() : base() { }

        /// <summary>
        /// BootstrapTimeEditProperties.CreateSpinButtons calls this constructor and passes itself
        /// as the owner.
        /// </summary>
        public BootstrapSimpleSpinButtons(IWebControlObject owner) : base(owner) { }

        #region Unused Properties
        /// <summary>
        /// The four image getters are read-only and return the base objects, so hiding them only
        /// affects tooling. With serialization Hidden, the designer writes none of their settings
        /// to page markup.
        /// </summary>
        [PersistenceMode(PersistenceMode.Attribute), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new ButtonImageProperties IncrementImage
        {
            get { return base.IncrementImage; }
        }
        [PersistenceMode(PersistenceMode.Attribute), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new ButtonImageProperties DecrementImage
        {
            get { return base.DecrementImage; }
        }
        [PersistenceMode(PersistenceMode.Attribute), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new ButtonImageProperties LargeIncrementImage
        {
            get { return base.LargeIncrementImage; }
        }
        [PersistenceMode(PersistenceMode.Attribute), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new ButtonImageProperties LargeDecrementImage
        {
            get { return base.LargeDecrementImage; }
        }
        /// <summary>
        /// Position and Width keep setters that forward to the base, so code that assigns them
        /// still takes effect. Only designer exposure and serialization are suppressed.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new ButtonsPosition Position
        {
            get { return base.Position; }
            set { base.Position = value; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new Unit Width
        {
            get { return base.Width; }
            set { base.Width = value; }
        }
        #endregion Unused Properties
    }
}
