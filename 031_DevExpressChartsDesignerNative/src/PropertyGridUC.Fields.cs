// What markup compilation would generate for PropertyGridUC (its .xaml is missing): the one named element that the code-behind uses,
// the property grid, as the control's content, and InitializeComponent.
using DevExpress.Xpf.PropertyGrid;

namespace DevExpress.Charts.Designer.Native {
    public partial class PropertyGridUC {
        internal PropertyGridControl propertyGrid;
        bool contentLoaded;
        public void InitializeComponent() {
            if(contentLoaded) return;
            contentLoaded = true;
            propertyGrid = new PropertyGridControl { Name = "propertyGrid" };
            Content = propertyGrid;
        }
    }
}
