namespace System.Windows.Controls.TypedStyles {
	/// <summary>
	/// Represents the style of the <see cref="System.Windows.Controls.Decorator"/>.
	/// <para>Use the DecoratorStyle to define a consistent appearance for its associated control and a collection of property values.
	/// </para> <example> This example shows how to create a style for a decorator control and associate this style with the target control.
	/// <code lang="XAML">
	/// <![CDATA[
	/// <Page.Resources>
	/// <DecoratorStyle x:Key="layout">
	/// </DecoratorStyle>
	/// </Page.Resources>
	/// <Grid ShowGridLines="False"  Background="#FFFDFCFA">
	/// <Grid.RowDefinitions>
	/// </Grid.RowDefinitions>
	/// <Grid.ColumnDefinitions>
	/// </Grid.ColumnDefinitions>
	/// <ec:EditControl  x:Name="Layout" Style="{StaticResource layout}" Grid.Column="1" Grid.Row="1"/>
	/// </Grid>
	/// ]]>
	/// </code>
	/// </example>
	/// </summary>
	public class DecoratorStyle: System.Windows.TypedStyles.FrameworkElementStyle {
		///<summary>
		///Returns the type of the control for which this typed style is created. 
		///<para>Returns "<see cref="System.Windows.Controls.Decorator"> System.Windows.Controls.Decorator</see> ".</para>
		///</summary>
		protected override Type GetTargetType()
		{
			// Decorator adds no members of its own here, so this class and its subclasses, such as
			// DXExpanderStyle, use only the FrameworkElement members plus whatever members the
			// subclasses declare.
			return typeof(System.Windows.Controls.Decorator);
		}
	}
}
