/*
 * A plain holder of public fields that reference web controls and one literal control. It has no
 * behavior, so the code that builds those controls must fill it.
 */
namespace DevExpress.Web.Bootstrap.Internal {
    using System.Web.UI;
    using System.Web.UI.WebControls;

    public class BSInputFileInfo {
        public WebControl ErrorDiv, InputControl, FakeInputControl,
            ClearBoxFormControl, ClearButton, FeedbackContainer, InputContainer,
            InputGroup, SeparatorCell, RemoveButtonSeparatorCell,
            BrowseButtonInputGroup, BrowseButton, ClearButtonGlyph, RemoveButton;
        public LiteralControl SeparatorRow;
    }
}
