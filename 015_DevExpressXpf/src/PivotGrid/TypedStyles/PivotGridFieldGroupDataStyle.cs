/*
 * A typed style for PivotGridFieldGroupData that exposes five of its dependency properties as
 * typed setters, each paired with a `_Source` member that accepts a markup extension. Getters read
 * through GetValue<T> with the property key and PivotGridFieldGroupData as the owner type. Setters
 * write through SetValue or SetSource on the same key. Three of the pairs carry Browsable(false)
 * and EditorBrowsable(Never), so designers and IntelliSense do not offer them, while DisplayText
 * and ImageSource stay visible. No trigger class is declared for this type.
 */
namespace DevExpress.Xpf.PivotGrid.TypedStyles {
    /// <summary>
    /// Derives from the WPF FrameworkElement typed style, so FrameworkElement setters are available
    /// alongside the ones below.
    /// </summary>
    public class PivotGridFieldGroupDataStyle : System.Windows.TypedStyles.FrameworkElementStyle {
        protected override System.Type GetTargetType () { return typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData); }
        /// <summary>
        /// Holds a Style value for ActualHeaderContentStyleProperty. Both this member and its
        /// `_Source` twin are hidden from property grids and code completion but can still be set
        /// by name.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData), "ActualHeaderContentStyle")]
        public System.Windows.Style ActualHeaderContentStyle { get { return this.GetValue<System.Windows.Style>(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.ActualHeaderContentStyleProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.ActualHeaderContentStyleProperty, value); } }
        /// <summary>
        /// The markup-extension form of ActualHeaderContentStyle, hidden in the same way as the
        /// typed member.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData), "ActualHeaderContentStyle")]
        public System.Windows.Markup.MarkupExtension ActualHeaderContentStyle_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.ActualHeaderContentStyleProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.ActualHeaderContentStyleProperty, value); } }
        /// <summary>
        /// A Thickness setter for the group data's border, hidden from designers like
        /// ActualHeaderContentStyle.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData), "BorderThickness")]
        public System.Windows.Thickness BorderThickness { get { return this.GetValue<System.Windows.Thickness>(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.BorderThicknessProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.BorderThicknessProperty, value); } }
        /// <summary>
        /// The markup-extension form of BorderThickness, hidden in the same way.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData), "BorderThickness")]
        public System.Windows.Markup.MarkupExtension BorderThickness_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.BorderThicknessProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.BorderThicknessProperty, value); } }
        /// <summary>
        /// A string setter for DisplayTextProperty. Unlike the neighbouring Thickness and Style
        /// members, it has no visibility attributes.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData), "DisplayText")]
        public string DisplayText { get { return this.GetValue<string>(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.DisplayTextProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.DisplayTextProperty, value); } }
        /// <summary>
        /// Lets DisplayText come from a markup extension, such as a binding, under the same
        /// DisplayTextProperty key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData), "DisplayText")]
        public System.Windows.Markup.MarkupExtension DisplayText_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.DisplayTextProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.DisplayTextProperty, value); } }
        /// <summary>
        /// An ImageSource setter; its `_Source` twin below takes a markup extension for the same
        /// key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData), "ImageSource")]
        public System.Windows.Media.ImageSource ImageSource { get { return this.GetValue<System.Windows.Media.ImageSource>(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.ImageSourceProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.ImageSourceProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData), "ImageSource")]
        public System.Windows.Markup.MarkupExtension ImageSource_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.ImageSourceProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.ImageSourceProperty, value); } }
        /// <summary>
        /// A Thickness setter for PaddingProperty, hidden like BorderThickness.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData), "Padding")]
        public System.Windows.Thickness Padding { get { return this.GetValue<System.Windows.Thickness>(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.PaddingProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.PaddingProperty, value); } }
        /// <summary>
        /// The markup-extension form of Padding, hidden in the same way.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData), "Padding")]
        public System.Windows.Markup.MarkupExtension Padding_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.PaddingProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridFieldGroupData.PaddingProperty, value); } }
    }
}
