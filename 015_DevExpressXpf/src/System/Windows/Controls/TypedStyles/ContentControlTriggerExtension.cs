namespace System.Windows.Controls.TypedStyles {
	/// <summary>
	/// Defines the values to apply to the <see cref="System.Windows.Controls.ContentControl"/> style properties when the specified condition is true.
	/// </summary>
	public class ContentControlTriggerExtension: ControlTriggerExtension {
		/// <summary>
		/// Gets or sets the content of a "<see cref="System.Windows.Controls.ContentControl">System.Windows.Controls.ContentControl</see>" .
		/// </summary>
		[System.ComponentModel.Description(" Gets or sets the content of a \"System.Windows.Controls.ContentControl\" . ")]
        [System.ComponentModel.Category("Content")]
        public object Content { get { return GetValue<object>(System.Windows.Controls.ContentControl.ContentProperty, typeof(System.Windows.Controls.ContentControl)); } set { SetValue(System.Windows.Controls.ContentControl.ContentProperty, value); } }
        /// <summary>
        /// Gets or sets a composite string that specifies how to format the <see cref="System.Windows.Controls.ContentControl.Content"/> property if it is displayed as a string.
        /// </summary>
        [System.ComponentModel.Description("Gets or sets a composite string that specifies how to format the \"System.Windows.Controls.ContentControl.Content\" " + " property if it is displayed as a string.")]
        [System.ComponentModel.Category("Content")]
        public string ContentStringFormat { get { return GetValue<string>(System.Windows.Controls.ContentControl.ContentStringFormatProperty, typeof(System.Windows.Controls.ContentControl)); } set { SetValue(System.Windows.Controls.ContentControl.ContentStringFormatProperty, value); } }
        /// <summary>
        /// Gets or sets the data template used to display the content of the "<see cref="System.Windows.Controls.ContentControl">System.Windows.Controls.ContentControl</see>" .
        /// </summary>
        [System.ComponentModel.Description(" Gets or sets the data template used to display the content of the \"System.Windows.Controls.ContentControl\" . ")]
        [System.ComponentModel.Category("Content")]
        public DataTemplate ContentTemplate { get { return GetValue<DataTemplate>(System.Windows.Controls.ContentControl.ContentTemplateProperty, typeof(System.Windows.Controls.ContentControl)); } set { SetValue(System.Windows.Controls.ContentControl.ContentTemplateProperty, value); } }
		/// <summary>
		/// Gets or sets a template selector that enables an application writer to provide custom template-selection logic.
		/// </summary>
		[System.ComponentModel.Description(" Gets or sets a template selector that enables an application writer to provide custom template-selection logic. ")]
        [System.ComponentModel.Category("Content")]
        public DataTemplateSelector ContentTemplateSelector { get { return GetValue<DataTemplateSelector>(System.Windows.Controls.ContentControl.ContentTemplateSelectorProperty, typeof(System.Windows.Controls.ContentControl)); } set { SetValue(System.Windows.Controls.ContentControl.ContentTemplateSelectorProperty, value); } }
		/// <summary>
		/// Gets a value that indicates whether the "<see cref="System.Windows.Controls.ContentControl">System.Windows.Controls.ContentControl</see>" contains content.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.Description(" Gets a value that indicates whether the \"System.Windows.Controls.ContentControl\" " + " contains content. ")]
        public Boolean HasContent { get { return GetValue<Boolean>(System.Windows.Controls.ContentControl.HasContentProperty, typeof(System.Windows.Controls.ContentControl)); } set { SetValue(System.Windows.Controls.ContentControl.HasContentProperty, value); } }
	}
}
