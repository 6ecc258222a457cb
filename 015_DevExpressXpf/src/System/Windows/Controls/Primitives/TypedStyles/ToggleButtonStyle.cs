using System.Windows.Input;
namespace System.Windows.Controls.Primitives.TypedStyles {
	/// <summary>
	/// Represents the style of the <see cref="System.Windows.Controls.Primitives.ToggleButton"/>.
	/// <para>Use the ToggleButtonStyle to define a consistent appearance for its associated control and a collection of property values.
	/// </para> <example> This example shows how to create a style for a toggle button and associate this style with the target control (check box).
	/// <code lang="XAML">
	/// <![CDATA[
	/// <Page.Resources>
	///    <ToggleButtonStyle x:Key="checkbox" HorizontalAlignment="Right" Margin="0,0,26,11" Width="21" Height="14" VerticalAlignment="Bottom"/>
	/// </Page.Resources>
	///    <StackPanel>
	/// <CheckBox Style="{StaticResource checkbox}" />
	/// </StackPanel>
	/// ]]>
	/// </code>
	/// </example>
	/// </summary>
	public class ToggleButtonStyle: ButtonBaseStyle {
		///<summary>
		///Returns the type of the control for which this typed style is created. 
		///<para>Returns "<see cref="System.Windows.Controls.Primitives.ToggleButton"> System.Windows.Controls.Primitives.ToggleButton</see> ".</para>
		///</summary>
		protected override Type GetTargetType()
		{
			// ToggleButton derives from ButtonBase, so this style inherits the click and command
			// members, and the style's target narrows to ToggleButton.
			return typeof(System.Windows.Controls.Primitives.ToggleButton);
		}
		/// <summary>
		/// Gets or sets whether the "<see cref="System.Windows.Controls.Primitives.ToggleButton">System.Windows.Controls.Primitives.ToggleButton</see>" is checked.   
		/// </summary>
		[System.ComponentModel.Description("Gets or sets whether the \"System.Windows.Controls.Primitives.ToggleButton\" " + " is checked.   ")]
        [System.ComponentModel.Category("Appearance")]
        public Nullable<bool> IsChecked { get { return GetValue<Nullable<bool>>(System.Windows.Controls.Primitives.ToggleButton.IsCheckedProperty, typeof(System.Windows.Controls.Primitives.ToggleButton)); } set { SetValue(System.Windows.Controls.Primitives.ToggleButton.IsCheckedProperty, value); } }
        /// <summary>
        /// Binding form of IsChecked. Because IsChecked is a nullable bool, a bound null value
        /// means the indeterminate state, which the button shows only when IsThreeState is true.
        /// </summary>
        [System.ComponentModel.Description("Gets or sets whether the \"System.Windows.Controls.Primitives.ToggleButton\" " + " is checked.   ")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension IsChecked_Source { get { return GetSource_(System.Windows.Controls.Primitives.ToggleButton.IsCheckedProperty); } set { SetSource(System.Windows.Controls.Primitives.ToggleButton.IsCheckedProperty, value); } }
		/// <summary>
		/// Determines whether the control supports two or three states.   
		/// </summary>
		[System.ComponentModel.Description("Determines whether the control supports two or three states.   ")]
		[System.ComponentModel.Category("Behavior")]
        public Boolean IsThreeState { get { return GetValue<Boolean>(System.Windows.Controls.Primitives.ToggleButton.IsThreeStateProperty, typeof(System.Windows.Controls.Primitives.ToggleButton)); } set { SetValue(System.Windows.Controls.Primitives.ToggleButton.IsThreeStateProperty, value); } }
		/// <summary>
		/// Binding form of IsThreeState, which uses IsThreeStateProperty, the same key as
		/// IsThreeState.
		/// </summary>
		[System.ComponentModel.Description("Determines whether the control supports two or three states.   ")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension IsThreeState_Source { get { return GetSource_(System.Windows.Controls.Primitives.ToggleButton.IsThreeStateProperty); } set { SetSource(System.Windows.Controls.Primitives.ToggleButton.IsThreeStateProperty, value); } }
		/// <summary>
		/// Occurs when a "<see cref="System.Windows.Controls.Primitives.ToggleButton">System.Windows.Controls.Primitives.ToggleButton</see>" is checked.
		/// </summary>
		[System.ComponentModel.Description("Occurs when a \"System.Windows.Controls.Primitives.ToggleButton\" " + " is checked.")]
        [System.ComponentModel.Category("Behavior")]
        public event RoutedEventHandler Checked { add { AddHandler(System.Windows.Controls.Primitives.ToggleButton.CheckedEvent,value); } remove { RemoveHandler(System.Windows.Controls.Primitives.ToggleButton.CheckedEvent,value); } }
		/// <summary>
		/// Occurs when the state of a "<see cref="System.Windows.Controls.Primitives.ToggleButton">System.Windows.Controls.Primitives.ToggleButton</see>" is neither on nor off.
		/// </summary>
		[System.ComponentModel.Description("Occurs when the state of a \"System.Windows.Controls.Primitives.ToggleButton\" " + " is neither on nor off.")]
        [System.ComponentModel.Category("Behavior")]
        public event RoutedEventHandler Indeterminate { add { AddHandler(System.Windows.Controls.Primitives.ToggleButton.IndeterminateEvent,value); } remove { RemoveHandler(System.Windows.Controls.Primitives.ToggleButton.IndeterminateEvent,value); } }
		/// <summary>
		/// Occurs when a "<see cref="System.Windows.Controls.Primitives.ToggleButton">System.Windows.Controls.Primitives.ToggleButton</see>" is unchecked.
		/// </summary>
		[System.ComponentModel.Description("Occurs when a \"System.Windows.Controls.Primitives.ToggleButton\" " + " is unchecked.")]
        [System.ComponentModel.Category("Behavior")]
        public event RoutedEventHandler Unchecked { add { AddHandler(System.Windows.Controls.Primitives.ToggleButton.UncheckedEvent,value); } remove { RemoveHandler(System.Windows.Controls.Primitives.ToggleButton.UncheckedEvent,value); } }
	}
}
