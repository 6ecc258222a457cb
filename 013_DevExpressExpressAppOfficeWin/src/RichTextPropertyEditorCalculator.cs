/*
 * A model visibility rule: the property is shown only when the member's editor alias can take
 * RichTextPropertyEditor; propertyName is not used.
 */
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
namespace DevExpress.ExpressApp.Office.Win {
    public class RichTextPropertyEditorCalculator : VisibilityCalculatorBase, IModelIsVisible {
        #region IModelIsVisible Members
        public bool IsVisible(IModelNode node, string propertyName) {
            return ModelPropertyEditorCalculator.IsPropertyAssignableFromEditorAlias(node, "RichTextPropertyEditor");
        }
        #endregion
    }
}
