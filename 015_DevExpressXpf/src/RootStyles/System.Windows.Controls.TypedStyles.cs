// Root typed styles and triggers of the family that the fragment's styles derive from (missing from the fragment, written from those callers):
// each style names its target control, so that the setters of the styles built on it resolve; each trigger adds nothing to its base.
using System;

namespace System.Windows.Controls.TypedStyles {
    /// <summary>
    /// Builds on DecoratorStyle, so whatever typed properties DecoratorStyle declares are inherited
    /// here. The override below narrows the target from the base style's type to Border.
    /// </summary>
    public class BorderStyle : global::System.Windows.Controls.TypedStyles.DecoratorStyle {
        protected override Type GetTargetType() { return typeof(global::System.Windows.Controls.Border); }
    }
    public class BorderTriggerExtension : global::System.Windows.Controls.TypedStyles.DecoratorTriggerExtension {
    }
    /// <summary>
    /// Derives from FrameworkElementStyle rather than from a control-level style, so it inherits
    /// only the typed properties from FrameworkElementStyle down to UIElementStyle.
    /// </summary>
    public class ContentPresenterStyle : global::System.Windows.TypedStyles.FrameworkElementStyle {
        protected override Type GetTargetType() { return typeof(global::System.Windows.Controls.ContentPresenter); }
    }
    public class ContentPresenterTriggerExtension : global::System.Windows.TypedStyles.FrameworkElementTriggerExtension {
    }
    /// <summary>
    /// Chain: ControlTriggerExtension → FrameworkElementTriggerExtension →
    /// UIElementTriggerExtension → TypedTriggerBaseExtension. None of these classes declares a
    /// property, so conditions come only from the triggers built on them.
    /// </summary>
    public class ControlTriggerExtension : global::System.Windows.TypedStyles.FrameworkElementTriggerExtension {
    }
    /// <summary>
    /// Builds on ThumbStyle from the Primitives namespace and replaces its target with
    /// GridSplitter.
    /// </summary>
    public class GridSplitterStyle : global::System.Windows.Controls.Primitives.TypedStyles.ThumbStyle {
        protected override Type GetTargetType() { return typeof(global::System.Windows.Controls.GridSplitter); }
    }
    public class GridStyle : global::System.Windows.Controls.TypedStyles.PanelStyle {
        protected override Type GetTargetType() { return typeof(global::System.Windows.Controls.Grid); }
    }
    public class GridTriggerExtension : global::System.Windows.Controls.TypedStyles.PanelTriggerExtension {
    }
    /// <summary>
    /// Goes through SelectorTriggerExtension, which itself derives from
    /// ItemsControlTriggerExtension.
    /// </summary>
    public class ListBoxTriggerExtension : global::System.Windows.Controls.Primitives.TypedStyles.SelectorTriggerExtension {
    }
    public class RadioButtonStyle : global::System.Windows.Controls.Primitives.TypedStyles.ToggleButtonStyle {
        protected override Type GetTargetType() { return typeof(global::System.Windows.Controls.RadioButton); }
    }
    public class RadioButtonTriggerExtension : global::System.Windows.Controls.Primitives.TypedStyles.ToggleButtonTriggerExtension {
    }
    /// <summary>
    /// The style side goes through TextBoxBaseStyle, while the trigger at 212 skips that level.
    /// </summary>
    public class TextBoxStyle : global::System.Windows.Controls.Primitives.TypedStyles.TextBoxBaseStyle {
        protected override Type GetTargetType() { return typeof(global::System.Windows.Controls.TextBox); }
    }
    /// <summary>
    /// Chain: TextBoxTriggerExtension → ControlTriggerExtension → FrameworkElementTriggerExtension
    /// → UIElementTriggerExtension → TypedTriggerBaseExtension.
    /// </summary>
    public class TextBoxTriggerExtension : global::System.Windows.Controls.TypedStyles.ControlTriggerExtension {
    }
    /// <summary>
    /// Builds on ContentControlStyle, as WindowStyle does, and replaces the target with
    /// UserControl.
    /// </summary>
    public class UserControlStyle : global::System.Windows.Controls.TypedStyles.ContentControlStyle {
        protected override Type GetTargetType() { return typeof(global::System.Windows.Controls.UserControl); }
    }
    public class UserControlTriggerExtension : global::System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
    }
}
