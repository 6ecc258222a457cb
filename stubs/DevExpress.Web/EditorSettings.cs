// Stand-in for the web-controls library's editor validation, caption and help-text settings as fragment 053's editor settings derive from them (written from 053's callers).
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Utils.Extensions { internal static class ExtensionsNamespace { } }

namespace DevExpress.Web {
    /// <summary>When an editor's caption shows the required or optional mark.</summary>
    public enum EditorRequiredMarkMode { Auto, Required, Optional, Hidden }
    /// <summary>The style of the frame drawn round an editor whose value failed its checks.</summary>
    public class ErrorFrameStyle : AppearanceStyle { }
    /// <summary>Outer spaces on each side of an element.</summary>
    public class Margins : StateManager {
        public Margins() { }
        public Margins(Unit margin) { Margin = margin; }
        public Unit Margin { get { return GetUnitProperty("Margin", Unit.Empty); } set { SetUnitProperty("Margin", Unit.Empty, value); } }
        public Unit MarginLeft { get { return GetUnitProperty("MarginLeft", Unit.Empty); } set { SetUnitProperty("MarginLeft", Unit.Empty, value); } }
        public Unit MarginTop { get { return GetUnitProperty("MarginTop", Unit.Empty); } set { SetUnitProperty("MarginTop", Unit.Empty, value); } }
        public Unit MarginRight { get { return GetUnitProperty("MarginRight", Unit.Empty); } set { SetUnitProperty("MarginRight", Unit.Empty, value); } }
        public Unit MarginBottom { get { return GetUnitProperty("MarginBottom", Unit.Empty); } set { SetUnitProperty("MarginBottom", Unit.Empty, value); } }
    }

    /// <summary>An editor's validation settings are owned settings: they keep their values by key and tell their owner of changes.</summary>
    public partial class ValidationSettings : PropertiesBase {
        readonly ErrorFrameStyle errorFrameStyle = new ErrorFrameStyle();
        public ValidationSettings(IPropertiesOwner owner) : this() { Owner = owner; }
        public ErrorFrameStyle ErrorFrameStyle { get { return errorFrameStyle; } }
        /// <summary>The row an editor of a grid's edit row stands in (-1 outside a grid).</summary>
        internal virtual int EditingRowVisibleIndex { get; set; } = -1;
        /// <summary>The key under which the editor's error text is kept: the editor's id.</summary>
        protected virtual string GetErrorTextContextKey(ASPxEdit owner) { return owner != null ? owner.UniqueID : string.Empty; }
        /// <summary>The validation settings of a binary image editor.</summary>
        protected internal static ValidationSettings CreateBinaryImageValdationSettings(ASPxBinaryImage binaryImage) {
            BinaryImageValidationSettings settings = new BinaryImageValidationSettings();
            settings.Owner = binaryImage;
            return settings;
        }
    }

    public partial class CaptionSettingsBase {
        protected internal bool ShowColonInternal { get { return GetBoolProperty("ShowColon", true); } set { SetBoolProperty("ShowColon", true, value); } }
        protected internal string RequiredMarkInternal { get { return GetStringProperty("RequiredMark", "*"); } set { SetStringProperty("RequiredMark", "*", value); } }
        protected internal string OptionalMarkInternal { get { return GetStringProperty("OptionalMark", "(optional)"); } set { SetStringProperty("OptionalMark", "(optional)", value); } }
        protected internal EditorRequiredMarkMode RequiredMarkDisplayModeInternal { get { return GetEnumProperty("RequiredMarkDisplayMode", EditorRequiredMarkMode.Auto); } set { SetEnumProperty("RequiredMarkDisplayMode", EditorRequiredMarkMode.Auto, value); } }
    }

    /// <summary>Where and how a text editor shows its help text.</summary>
    public partial class TextEditHelpTextSettings : PropertiesBase {
        readonly Margins popupMargins = new Margins();
        public TextEditHelpTextSettings(IPropertiesOwner owner) : base(owner) { }
        public HelpTextPosition Position { get { return GetEnumProperty("Position", HelpTextPosition.Auto); } set { SetEnumProperty("Position", HelpTextPosition.Auto, value); } }
        public HelpTextHorizontalAlign HorizontalAlign { get { return GetEnumProperty("HorizontalAlign", HelpTextHorizontalAlign.NotSet); } set { SetEnumProperty("HorizontalAlign", HelpTextHorizontalAlign.NotSet, value); } }
        public HelpTextVerticalAlign VerticalAlign { get { return GetEnumProperty("VerticalAlign", HelpTextVerticalAlign.NotSet); } set { SetEnumProperty("VerticalAlign", HelpTextVerticalAlign.NotSet, value); } }
        public Margins PopupMargins { get { return popupMargins; } set { popupMargins.Margin = value != null ? value.Margin : Unit.Empty; } }
    }
}
