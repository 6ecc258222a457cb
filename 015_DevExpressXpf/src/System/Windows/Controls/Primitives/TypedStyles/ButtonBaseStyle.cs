using System.Windows.Input;
namespace System.Windows.Controls.Primitives.TypedStyles {
	/// <summary>
	/// Represents the style of the <see cref="System.Windows.Controls.Primitives.ButtonBase"/>.
	/// <para>Use the ButtonBaseStyle to define a consistent appearance for its associated control and a collection of property values.
	/// </para> <example> This example shows how to create a style for a button base control and associate this style with the target control (check box).
	/// <code lang="XAML">
	/// <![CDATA[
	/// <Page.Resources>
	/// <ButtonBaseStyle x:Key="checkbox" HorizontalAlignment="Right" Margin="0,0,26,11" Width="21" Height="14" VerticalAlignment="Bottom"/>
	/// </Page.Resources>
	/// <StackPanel>
	/// <CheckBox Style="{StaticResource checkbox}" />
	/// </StackPanel>
	/// ]]>
	/// </code>
	/// </example>
	/// </summary>
	public class ButtonBaseStyle: System.Windows.Controls.TypedStyles.ContentControlStyle {
		///<summary>
		///Returns the type of the control for which this typed style is created. 
		///<para>Returns "<see cref="System.Windows.Controls.Primitives.ButtonBase"> System.Windows.Controls.Primitives.ButtonBase</see> ".</para>
		///</summary>
		protected override Type GetTargetType()
		{
			// This overrides ContentControl so that properties read and written through
			// ButtonBase's dependency properties apply to ButtonBase and its subclasses, such as
			// CheckBox in the example above.
			return typeof(System.Windows.Controls.Primitives.ButtonBase);
		}
		/// <summary>
		/// Gets or sets when the "<see cref="System.Windows.Controls.Primitives.ButtonBase.Click">System.Windows.Controls.Primitives.ButtonBase.Click</see>" event occurs.  
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[System.ComponentModel.Description("Gets or sets when the \"System.Windows.Controls.Primitives.ButtonBase.Click\" " + " event occurs.  ")]
        public ClickMode ClickMode { get { return GetValue<ClickMode>(System.Windows.Controls.Primitives.ButtonBase.ClickModeProperty, typeof(System.Windows.Controls.Primitives.ButtonBase)); } set { SetValue(System.Windows.Controls.Primitives.ButtonBase.ClickModeProperty, value); } }
		/// <summary>
		/// Binding form of ClickMode. It writes to ClickModeProperty, the same key as ClickMode, so
		/// only one of the two should be set in a given style.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets when the \"System.Windows.Controls.Primitives.ButtonBase.Click\" " + " event occurs.  ")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension ClickMode_Source { get { return GetSource_(System.Windows.Controls.Primitives.ButtonBase.ClickModeProperty); } set { SetSource(System.Windows.Controls.Primitives.ButtonBase.ClickModeProperty, value); } }
		/// <summary>
		/// Gets or sets the command to invoke when this button is pressed.  
		/// </summary>
		[System.ComponentModel.Category("Action")]
		[System.ComponentModel.Description("Gets or sets the command to invoke when this button is pressed.  ")]
        public ICommand Command { get { return GetValue<ICommand>(System.Windows.Controls.Primitives.ButtonBase.CommandProperty, typeof(System.Windows.Controls.Primitives.ButtonBase)); } set { SetValue(System.Windows.Controls.Primitives.ButtonBase.CommandProperty, value); } }
		/// <summary>
		/// Binding form of Command, which lets the style take its command from a view model through
		/// a binding instead of a fixed ICommand instance.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets the command to invoke when this button is pressed.  ")]
        [System.ComponentModel.Category("Action")]
        public System.Windows.Markup.MarkupExtension Command_Source { get { return GetSource_(System.Windows.Controls.Primitives.ButtonBase.CommandProperty); } set { SetSource(System.Windows.Controls.Primitives.ButtonBase.CommandProperty, value); } }
		/// <summary>
		/// Gets or sets the parameter to pass to the "<see cref="System.Windows.Controls.Primitives.ButtonBase.Command">System.Windows.Controls.Primitives.ButtonBase.Command</see>" property.  
		/// </summary>
		[System.ComponentModel.Description("Gets or sets the parameter to pass to the \"System.Windows.Controls.Primitives.ButtonBase.Command\" " + " property.  ")]
        [System.ComponentModel.Category("Action")]
        public object CommandParameter { get { return GetValue<object>(System.Windows.Controls.Primitives.ButtonBase.CommandParameterProperty, typeof(System.Windows.Controls.Primitives.ButtonBase)); } set { SetValue(System.Windows.Controls.Primitives.ButtonBase.CommandParameterProperty, value); } }
		/// <summary>
		/// Binding form of CommandParameter. It is kept separate from Command_Source because the
		/// command and its parameter are distinct dependency properties.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets the parameter to pass to the \"System.Windows.Controls.Primitives.ButtonBase.Command\" " + " property.  ")]
        [System.ComponentModel.Category("Action")]
        public System.Windows.Markup.MarkupExtension CommandParameter_Source { get { return GetSource_(System.Windows.Controls.Primitives.ButtonBase.CommandParameterProperty); } set { SetSource(System.Windows.Controls.Primitives.ButtonBase.CommandParameterProperty, value); } }
		/// <summary>
		/// Gets or sets the element on which to raise the specified command.  
		/// </summary>
		[System.ComponentModel.Category("Action")]
		[System.ComponentModel.Description("Gets or sets the element on which to raise the specified command.  ")]
        public IInputElement CommandTarget { get { return GetValue<IInputElement>(System.Windows.Controls.Primitives.ButtonBase.CommandTargetProperty, typeof(System.Windows.Controls.Primitives.ButtonBase)); } set { SetValue(System.Windows.Controls.Primitives.ButtonBase.CommandTargetProperty, value); } }
		/// <summary>
		/// Binding form of CommandTarget, useful when the target element is found through a binding
		/// such as ElementName rather than set directly.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets the element on which to raise the specified command.  ")]
        [System.ComponentModel.Category("Action")]
        public System.Windows.Markup.MarkupExtension CommandTarget_Source { get { return GetSource_(System.Windows.Controls.Primitives.ButtonBase.CommandTargetProperty); } set { SetSource(System.Windows.Controls.Primitives.ButtonBase.CommandTargetProperty, value); } }
		/// <summary>
		/// Occurs when a "<see cref="System.Windows.Controls.Button">System.Windows.Controls.Button</see>" is clicked. 
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[System.ComponentModel.Description("Occurs when a \"System.Windows.Controls.Button\" " + " is clicked. ")]
        public event RoutedEventHandler Click { add { AddHandler(System.Windows.Controls.Primitives.ButtonBase.ClickEvent,value); } remove { RemoveHandler(System.Windows.Controls.Primitives.ButtonBase.ClickEvent,value); } }
	}
}
