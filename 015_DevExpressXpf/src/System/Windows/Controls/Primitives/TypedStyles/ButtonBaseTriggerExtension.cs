using System.Windows.Input;
using System.Windows;
namespace System.Windows.Controls.Primitives.TypedStyles {
	/// <summary>
	/// Defines the values to apply to the <see cref="System.Windows.Controls.Primitives.ButtonBase"/> style properties when the specified condition is true.
	/// </summary>
	public class ButtonBaseTriggerExtension: System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
		/// <summary>
		/// Gets or sets when the "<see cref="System.Windows.Controls.Primitives.ButtonBase.Click">System.Windows.Controls.Primitives.ButtonBase.Click</see>" event occurs.  
		/// </summary>
		[System.ComponentModel.Description("Gets or sets when the \"System.Windows.Controls.Primitives.ButtonBase.Click\" " + " event occurs.  ")]
        [System.ComponentModel.Category("Behavior")]
        public ClickMode ClickMode { get { return GetValue<ClickMode>(System.Windows.Controls.Primitives.ButtonBase.ClickModeProperty, typeof(System.Windows.Controls.Primitives.ButtonBase)); } set { SetValue(System.Windows.Controls.Primitives.ButtonBase.ClickModeProperty, value); } }
        /// <summary>
        /// Gets or sets the command to invoke when this button is pressed.  
        /// </summary>
        [System.ComponentModel.Description("Gets or sets the command to invoke when this button is pressed.  ")]
        [System.ComponentModel.Category("Action")]
        public ICommand Command { get { return GetValue<ICommand>(System.Windows.Controls.Primitives.ButtonBase.CommandProperty, typeof(System.Windows.Controls.Primitives.ButtonBase)); } set { SetValue(System.Windows.Controls.Primitives.ButtonBase.CommandProperty, value); } }
        /// <summary>
        /// Gets or sets the parameter to pass to the "<see cref="System.Windows.Controls.Primitives.ButtonBase.Command">System.Windows.Controls.Primitives.ButtonBase.Command</see>" property.  
        /// </summary>
        [System.ComponentModel.Description("Gets or sets the parameter to pass to the \"System.Windows.Controls.Primitives.ButtonBase.Command\" " + " property.  ")]
        [System.ComponentModel.Category("Action")]
        public object CommandParameter { get { return GetValue<object>(System.Windows.Controls.Primitives.ButtonBase.CommandParameterProperty, typeof(System.Windows.Controls.Primitives.ButtonBase)); } set { SetValue(System.Windows.Controls.Primitives.ButtonBase.CommandParameterProperty, value); } }
        /// <summary>
        /// Gets or sets the element on which to raise the specified command.  
        /// </summary>
        [System.ComponentModel.Description("Gets or sets the element on which to raise the specified command.  ")]
        [System.ComponentModel.Category("Action")]
        public IInputElement CommandTarget { get { return GetValue<IInputElement>(System.Windows.Controls.Primitives.ButtonBase.CommandTargetProperty, typeof(System.Windows.Controls.Primitives.ButtonBase)); } set { SetValue(System.Windows.Controls.Primitives.ButtonBase.CommandTargetProperty, value); } }
        /// <summary>
        /// Gets a value that indicates whether a "<see cref="System.Windows.Controls.Primitives.ButtonBase">System.Windows.Controls.Primitives.ButtonBase</see>" is currently activated.  
        /// </summary>
        [System.ComponentModel.Description("Gets a value that indicates whether a \"System.Windows.Controls.Primitives.ButtonBase\" " + " is currently activated.  ")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.Category("Appearance")]
        public Boolean IsPressed { get { return GetValue<Boolean>(System.Windows.Controls.Primitives.ButtonBase.IsPressedProperty, typeof(System.Windows.Controls.Primitives.ButtonBase)); } set { SetValue(System.Windows.Controls.Primitives.ButtonBase.IsPressedProperty, value); } }
	}
}
