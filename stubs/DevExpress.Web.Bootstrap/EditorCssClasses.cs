// Stand-in for the web-controls library's css-class set of the Bootstrap editors that fragment 053's editor css classes derive from;
// compiled into 053's assembly because it derives from 053's BootstrapCssClasses.
namespace DevExpress.Web.Bootstrap {
    /// <summary>The css classes of an editor's parts (caption, check box, radio button ...), kept by key like the other class sets.</summary>
    public partial class BootstrapEditorCssClassesBase : BootstrapCssClasses {
        public BootstrapEditorCssClassesBase(ASPxWebControl control) : base(control) { }
        public string Caption { get { return GetCssClass("Caption"); } set { SetCssClass("Caption", value); } }
        public string CheckBox { get { return GetCssClass("CheckBox"); } set { SetCssClass("CheckBox", value); } }
        public string RadioButton { get { return GetCssClass("RadioButton"); } set { SetCssClass("RadioButton", value); } }
    }
}
