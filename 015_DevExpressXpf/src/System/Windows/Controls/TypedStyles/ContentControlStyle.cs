namespace System.Windows.Controls.TypedStyles {
	/// <summary>
	/// Represents the style of the <see cref="System.Windows.Controls.ContentControl"/>.
	/// <para>Use the ContentControlStyle to define a consistent appearance for its associated control and a collection of property values.
	/// </para> <example> This example shows how to create a style for a ContentControl and associate this style with the target control (button).
	/// <code lang="XAML">
	/// <![CDATA[
	/// <Page.Resources>
	/// <ContentControlStyle x:Key="orange" BorderBrush="#FFA9987F" BorderThickness="2" Padding="2" HorizontalContentAlignment="Center" VerticalContentAlignment="Center"
	/// MaxWidth="300" MaxHeight="50" Foreground="#FFD9840A"/>
	/// </Page.Resources>
	/// <StackPanel>
	/// <Button Style="{StaticResource orange}" Content="Orange Style" MinWidth="50"/>
	/// </StackPanel>
	/// ]]>
	/// </code>
	/// </example>
	/// </summary>
	public class ContentControlStyle: ControlStyle {
		///<summary>
		///Returns the type of the control for which this typed style is created. 
		///<para>Returns "<see cref="System.Windows.Controls.ContentControl"> System.Windows.Controls.ContentControl</see> ".</para>
		///</summary>
		protected override Type GetTargetType()
		{
			// Each subclass overrides this with its own control type, so a style built from
			// ButtonBaseStyle or a deeper class targets that type rather than ContentControl, even
			// though it inherits these Content properties.
			return typeof(System.Windows.Controls.ContentControl);
		}
		/// <summary>
		/// Gets or sets the content of a "<see cref="System.Windows.Controls.ContentControl">System.Windows.Controls.ContentControl</see>" .
		/// </summary>
		[System.ComponentModel.Description(" Gets or sets the content of a \"System.Windows.Controls.ContentControl\" . ")]
        [System.ComponentModel.Category("Content")]
        public object Content { get { return GetValue<object>(System.Windows.Controls.ContentControl.ContentProperty, typeof(System.Windows.Controls.ContentControl)); } set { SetValue(System.Windows.Controls.ContentControl.ContentProperty, value); } }
        /// <summary>
        /// The _Source form stores a markup extension, such as a binding or resource reference,
        /// against the same dependency property instead of a fixed value. Content and
        /// Content_Source both address ContentProperty, so setting both gives the property two
        /// competing definitions in the style.
        /// </summary>
        [System.ComponentModel.Description(" Gets or sets the content of a \"System.Windows.Controls.ContentControl\" . ")]
        [System.ComponentModel.Category("Content")]
        public System.Windows.Markup.MarkupExtension Content_Source { get { return GetSource_(System.Windows.Controls.ContentControl.ContentProperty); } set { SetSource(System.Windows.Controls.ContentControl.ContentProperty, value); } }
		/// <summary>
		/// Gets or sets a composite string that specifies how to format the <see cref="System.Windows.Controls.ContentControl.Content"/> property if it is displayed as a string.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets a composite string that specifies how to format the \"System.Windows.Controls.ContentControl.Content\" " + " property if it is displayed as a string.")]
        [System.ComponentModel.Category("Content")]
        public string ContentStringFormat { get { return GetValue<string>(System.Windows.Controls.ContentControl.ContentStringFormatProperty, typeof(System.Windows.Controls.ContentControl)); } set { SetValue(System.Windows.Controls.ContentControl.ContentStringFormatProperty, value); } }
		/// <summary>
		/// This pairs with ContentStringFormat through ContentStringFormatProperty. Use it when the
		/// format string comes from a resource or binding instead of being written inline.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets a composite string that specifies how to format the \"System.Windows.Controls.ContentControl.Content\" " + " property if it is displayed as a string.")]
        [System.ComponentModel.Category("Content")]
        public System.Windows.Markup.MarkupExtension ContentStringFormat_Source { get { return GetSource_(System.Windows.Controls.ContentControl.ContentStringFormatProperty); } set { SetSource(System.Windows.Controls.ContentControl.ContentStringFormatProperty, value); } }
		/// <summary>
		/// Gets or sets the data template used to display the content of the "<see cref="System.Windows.Controls.ContentControl">System.Windows.Controls.ContentControl</see>" .
		/// </summary>
		[System.ComponentModel.Description(" Gets or sets the data template used to display the content of the \"System.Windows.Controls.ContentControl\" . ")]
        [System.ComponentModel.Category("Content")]
        public DataTemplate ContentTemplate { get { return GetValue<DataTemplate>(System.Windows.Controls.ContentControl.ContentTemplateProperty, typeof(System.Windows.Controls.ContentControl)); } set { SetValue(System.Windows.Controls.ContentControl.ContentTemplateProperty, value); } }
        /// <summary>
        /// This pairs with ContentTemplate. A template set here through a markup extension is
        /// resolved when the style is applied rather than when the style is written.
        /// </summary>
        [System.ComponentModel.Description(" Gets or sets the data template used to display the content of the \"System.Windows.Controls.ContentControl\" . ")]
        [System.ComponentModel.Category("Content")]
        public System.Windows.Markup.MarkupExtension ContentTemplate_Source { get { return GetSource_(System.Windows.Controls.ContentControl.ContentTemplateProperty); } set { SetSource(System.Windows.Controls.ContentControl.ContentTemplateProperty, value); } }
		/// <summary>
		/// Gets or sets a template selector that enables an application writer to provide custom template-selection logic.
		/// </summary>
		[System.ComponentModel.Description(" Gets or sets a template selector that enables an application writer to provide custom template-selection logic. ")]
        [System.ComponentModel.Category("Content")]
        public DataTemplateSelector ContentTemplateSelector { get { return GetValue<DataTemplateSelector>(System.Windows.Controls.ContentControl.ContentTemplateSelectorProperty, typeof(System.Windows.Controls.ContentControl)); } set { SetValue(System.Windows.Controls.ContentControl.ContentTemplateSelectorProperty, value); } }
        /// <summary>
        /// This pairs with ContentTemplateSelector on ContentTemplateSelectorProperty. As with the
        /// other _Source members, the getter returns what was stored for the property, not a
        /// resolved value.
        /// </summary>
        [System.ComponentModel.Description(" Gets or sets a template selector that enables an application writer to provide custom template-selection logic. ")]
        [System.ComponentModel.Category("Content")]
        public System.Windows.Markup.MarkupExtension ContentTemplateSelector_Source { get { return GetSource_(System.Windows.Controls.ContentControl.ContentTemplateSelectorProperty); } set { SetSource(System.Windows.Controls.ContentControl.ContentTemplateSelectorProperty, value); } }
	}
}
