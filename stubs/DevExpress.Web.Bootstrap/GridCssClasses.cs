// Stand-in for the outside Bootstrap library's grid view classes that fragment 053 names but lacks (css class sets, behavior/text settings, image column properties), compiled into 053.
using System.Web.UI;
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap {
    /// <summary>The css classes of a Bootstrap grid band column.</summary>
    public partial class BootstrapGridViewBandColumnCssClasses : BootstrapGridViewColumnCssClasses {
        public BootstrapGridViewBandColumnCssClasses(WebColumnBase column) : base(column) { }
    }
    /// <summary>The css classes of a Bootstrap grid command column.</summary>
    public partial class BootstrapGridViewCommandColumnCssClasses : BootstrapGridViewColumnCssClasses {
        public BootstrapGridViewCommandColumnCssClasses(WebColumnBase column) : base(column) { }
    }
    /// <summary>The css classes of a Bootstrap grid view's cell editors.</summary>
    public partial class BootstrapGridViewEditorCssClasses : BootstrapGridEditorCssClasses {
        public BootstrapGridViewEditorCssClasses(ASPxWebControl grid) : base(grid) { }
    }
    /// <summary>The css classes of a Bootstrap grid view's pager.</summary>
    public partial class BootstrapGridViewPagerCssClasses : BootstrapGridPagerCssClasses {
        public BootstrapGridViewPagerCssClasses(ASPxWebControl grid) : base(grid) { }
    }
    /// <summary>The css classes of a Bootstrap grid view's edit-form layout.</summary>
    public partial class BootstrapGridViewFormLayoutCssClasses : BootstrapFormLayoutCssClasses {
        public BootstrapGridViewFormLayoutCssClasses(ASPxWebControl grid) : base(grid) { }
    }
    /// <summary>A Bootstrap grid view's behavior settings.</summary>
    public partial class BootstrapGridViewBehaviorSettings {
        public BootstrapGridViewBehaviorSettings(ASPxGridView grid) : base(grid) { }
    }
    /// <summary>A Bootstrap grid view's texts.</summary>
    public partial class BootstrapGridViewTextSettings {
        public BootstrapGridViewTextSettings(ASPxGridView grid) : base(grid) { }
    }
    /// <summary>The image editor settings of a Bootstrap grid or card image column.</summary>
    public partial class BootstrapImageEditProperties {
        public BootstrapImageEditProperties() { }
        public BootstrapImageEditProperties(IPropertiesOwner owner) : base(owner) { }
    }
}
