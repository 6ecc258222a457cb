namespace System.Windows.Controls.TypedStyles {
	/// <summary>
	/// Defines the values to apply to the <see cref="System.Windows.Controls.Decorator"/> style properties when the specified condition is true.
	/// </summary>
	public class DecoratorTriggerExtension: System.Windows.TypedStyles.FrameworkElementTriggerExtension {
	}
}
