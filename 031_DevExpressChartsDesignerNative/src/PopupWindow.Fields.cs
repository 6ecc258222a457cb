// What markup compilation would generate from PopupWindow.xaml (not available here): the named root and InitializeComponent.
namespace DevExpress.Charts.Designer.Native {
    public partial class PopupWindow {
        internal PopupWindow window;
        bool contentLoaded;
        public void InitializeComponent() {
            if(contentLoaded) return;
            contentLoaded = true;
            window = this;
        }
    }
}
