/*
 * Gives the image editor's CSS class names as aliases over the BinaryImage-prefixed properties
 * inherited from BootstrapImageCssClasses. Each getter reads the inherited property and each
 * setter writes it, so the alias and its inherited name always hold one shared value, and the
 * storage and defaults come from the base class. Control is redirected in the same way, so the
 * root element's class lives in the BinaryImage slot. Caption still passes through to the base
 * class but is hidden from the designer, from IntelliSense and from designer serialization.
 */
using System.ComponentModel;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapImageEditCssClasses : BootstrapImageCssClasses {
        public BootstrapImageEditCssClasses(ASPxWebControl control)
            : base(control) {
        }

        /// <summary>
        /// Because of this override, writing Control overwrites BinaryImage and writing BinaryImage
        /// changes what Control returns.
        /// </summary>
        [LocalizableAttribute(false), DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable]
        [Description("Gets or sets the name of the CSS class applied to the control's root element.")]
        public override string Control {
            get { return BinaryImage; }
            set { BinaryImage = value; }
        }

        /// <summary>
        /// This member hides the inherited Caption without changing its value. The attributes keep
        /// it out of the property grid and code completion, and the designer does not write it into
        /// markup.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string Caption {
            get { return base.Caption; }
            set { base.Caption = value; }
        }

        /// <summary>
        /// Alias for IconBinaryImageOpenDialogButton, which holds the icon class of the Open Dialog
        /// button as distinct from the class of the button itself.
        /// </summary>
        [LocalizableAttribute(false), DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable]
        [Description("The CSS class of an icon displayed by the Image control's Open Dialog button.")]
        public string IconOpenDialogButton {
            get { return IconBinaryImageOpenDialogButton; }
            set { IconBinaryImageOpenDialogButton = value; }
        }
        /// <summary>
        /// Alias for IconBinaryImageDeleteButton, which holds the icon class of the Delete button.
        /// </summary>
        [LocalizableAttribute(false), DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable]
        [Description("The CSS class of an icon displayed by the Image control's Delete button.")]
        public string IconDeleteButton {
            get { return IconBinaryImageDeleteButton; }
            set { IconBinaryImageDeleteButton = value; }
        }
        /// <summary>
        /// Alias for BinaryImageOpenDialogButton, the class of the button element, kept separate
        /// from its icon class above.
        /// </summary>
        [LocalizableAttribute(false), DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable]
        [Description("Gets or sets the name of a CSS class applied to the control's button invoking the Open dialog.")]
        public string OpenDialogButton {
            get { return BinaryImageOpenDialogButton; }
            set { BinaryImageOpenDialogButton = value; }
        }
        /// <summary>
        /// Alias for BinaryImageDeleteButton.
        /// </summary>
        [LocalizableAttribute(false), DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable]
        [Description("Gets or sets the name of a CSS class applied to an image editor's button element.")]
        public string DeleteButton {
            get { return BinaryImageDeleteButton; }
            set { BinaryImageDeleteButton = value; }
        }
        /// <summary>
        /// Alias for BinaryImageButtonPanel, the class of the element that contains the buttons.
        /// </summary>
        [LocalizableAttribute(false), DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable]
        [Description("Gets or sets the name of a CSS class applied to an image editor's button panel element.")]
        public string ButtonPanel {
            get { return BinaryImageButtonPanel; }
            set { BinaryImageButtonPanel = value; }
        }
        /// <summary>
        /// Alias for BinaryImageButton. This slot is separate from BinaryImageDeleteButton and
        /// BinaryImageOpenDialogButton, so setting it does not change either of them.
        /// </summary>
        [LocalizableAttribute(false), DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable]
        [Description("Gets or sets the name of a CSS class applied to an image editor's button element.")]
        public string Button {
            get { return BinaryImageButton; }
            set { BinaryImageButton = value; }
        }
        /// <summary>
        /// Alias for BinaryImageEmptyValueText. An empty string means no class is set, and
        /// DefaultValue("") keeps the designer from writing that empty value.
        /// </summary>
        [LocalizableAttribute(false), DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable]
        [Description("Gets or sets the name of a CSS class applied to an image editor's display text element when its value is empty.")]
        public string EmptyValueText {
            get { return BinaryImageEmptyValueText; }
            set { BinaryImageEmptyValueText = value; }
        }
        /// <summary>
        /// Alias for BinaryImageProgressBar.
        /// </summary>
        [LocalizableAttribute(false), DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable]
        [Description("Gets or sets the name of a CSS class applied to the control's progress bar element.")]
        public string ProgressBar {
            get { return BinaryImageProgressBar; }
            set { BinaryImageProgressBar = value; }
        }
    }
}
