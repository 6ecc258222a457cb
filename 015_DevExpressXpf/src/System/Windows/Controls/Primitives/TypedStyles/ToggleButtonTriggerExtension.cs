namespace System.Windows.Controls.Primitives.TypedStyles {
	/// <summary>
	/// Defines the values to apply to the <see cref="System.Windows.Controls.Primitives.ToggleButton"/> style properties when the specified condition is true.
	/// </summary>
	public class ToggleButtonTriggerExtension: ButtonBaseTriggerExtension {
		/// <summary>
		/// Gets or sets whether the "<see cref="System.Windows.Controls.Primitives.ToggleButton">System.Windows.Controls.Primitives.ToggleButton</see>" is checked.   
		/// </summary>
		[System.ComponentModel.Description("Gets or sets whether the \"System.Windows.Controls.Primitives.ToggleButton\" " + " is checked.   ")]
        [System.ComponentModel.Category("Appearance")]
        public Nullable<bool> IsChecked { get { return GetValue<Nullable<bool>>(System.Windows.Controls.Primitives.ToggleButton.IsCheckedProperty, typeof(System.Windows.Controls.Primitives.ToggleButton)); } set { SetValue(System.Windows.Controls.Primitives.ToggleButton.IsCheckedProperty, value); } }
		/// <summary>
		/// Determines whether the control supports two or three states.   
		/// </summary>
		[System.ComponentModel.Description("Determines whether the control supports two or three states.   ")]
		[System.ComponentModel.Category("Behavior")]
        public Boolean IsThreeState { get { return GetValue<Boolean>(System.Windows.Controls.Primitives.ToggleButton.IsThreeStateProperty, typeof(System.Windows.Controls.Primitives.ToggleButton)); } set { SetValue(System.Windows.Controls.Primitives.ToggleButton.IsThreeStateProperty, value); } }
	}
}
