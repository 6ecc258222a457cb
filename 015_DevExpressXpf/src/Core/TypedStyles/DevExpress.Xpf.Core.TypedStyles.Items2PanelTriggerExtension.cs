/*
 * Trigger extension for Items2Panel covering the same fourteen properties as Items2PanelStyle, but
 * each only as a typed member. There are no _Source variants, so triggers take plain values. Each
 * getter calls GetValue with the property and typeof(Items2Panel), each setter calls SetValue, and
 * each member repeats its style twin's DXTypedStyleDescription. Keeping the two classes in step is
 * a manual job.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System.ComponentModel;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.TypedStyles;
    using DevExpress.Xpf.Core;

    /// <summary>
    /// Hidden from designers in the same way as Items2PanelStyle.
    /// </summary>
    [Browsable(false)]
    public class Items2PanelTriggerExtension : PanelTriggerExtension {
        /// <summary>
        /// Dock value on AlignmentProperty; only the typed form exists here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "Alignment")]
        public Dock Alignment {
            get {
                return this.GetValue<Dock>(Items2Panel.AlignmentProperty, typeof(Items2Panel));
            }
            set {
                SetValue(Items2Panel.AlignmentProperty, value);
            }
        }
        /// <summary>
        /// First content slot as a UIElement, written without any null check.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "Content1")]
        public UIElement Content1 {
            get {
                return this.GetValue<UIElement>(Items2Panel.Content1Property, typeof(Items2Panel));
            }
            set {
                SetValue(Items2Panel.Content1Property, value);
            }
        }
        /// <summary>
        /// Thickness padding for Content1. Assign a whole new Thickness, since the getter returns a
        /// copy.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "Content1Padding")]
        public Thickness Content1Padding {
            get {
                return this.GetValue<Thickness>(Items2Panel.Content1PaddingProperty, typeof(Items2Panel));
            }
            set {
                SetValue(Items2Panel.Content1PaddingProperty, value);
            }
        }
        /// <summary>
        /// Second content slot on Content2Property. Keep it distinct from Content1Property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "Content2")]
        public UIElement Content2 {
            get {
                return this.GetValue<UIElement>(Items2Panel.Content2Property, typeof(Items2Panel));
            }
            set {
                SetValue(Items2Panel.Content2Property, value);
            }
        }
        /// <summary>
        /// Thickness padding for Content2, with the same copy rule as Content1Padding.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "Content2Padding")]
        public Thickness Content2Padding {
            get {
                return this.GetValue<Thickness>(Items2Panel.Content2PaddingProperty, typeof(Items2Panel));
            }
            set {
                SetValue(Items2Panel.Content2PaddingProperty, value);
            }
        }
        /// <summary>
        /// EmptyPadding Thickness, with the same typed form as the style.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "EmptyPadding")]
        public Thickness EmptyPadding {
            get {
                return this.GetValue<Thickness>(Items2Panel.EmptyPaddingProperty, typeof(Items2Panel));
            }
            set {
                SetValue(Items2Panel.EmptyPaddingProperty, value);
            }
        }
        /// <summary>
        /// bool switch for the first slot on FillContent1Property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "FillContent1")]
        public bool FillContent1 {
            get {
                return this.GetValue<bool>(Items2Panel.FillContent1Property, typeof(Items2Panel));
            }
            set {
                SetValue(Items2Panel.FillContent1Property, value);
            }
        }
        /// <summary>
        /// bool switch for the second slot on FillContent2Property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "FillContent2")]
        public bool FillContent2 {
            get {
                return this.GetValue<bool>(Items2Panel.FillContent2Property, typeof(Items2Panel));
            }
            set {
                SetValue(Items2Panel.FillContent2Property, value);
            }
        }
        /// <summary>
        /// double indent on HorizontalIndentProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "HorizontalIndent")]
        public double HorizontalIndent {
            get {
                return this.GetValue<double>(Items2Panel.HorizontalIndentProperty, typeof(Items2Panel));
            }
            set {
                SetValue(Items2Panel.HorizontalIndentProperty, value);
            }
        }
        /// <summary>
        /// Thickness on HorizontalPaddingProperty, separate from the content paddings.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "HorizontalPadding")]
        public Thickness HorizontalPadding {
            get {
                return this.GetValue<Thickness>(Items2Panel.HorizontalPaddingProperty, typeof(Items2Panel));
            }
            set {
                SetValue(Items2Panel.HorizontalPaddingProperty, value);
            }
        }
        /// <summary>
        /// bool switch that exists for Content2 only.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "IgnoreContent2HorizontalAlignment")]
        public bool IgnoreContent2HorizontalAlignment {
            get {
                return this.GetValue<bool>(Items2Panel.IgnoreContent2HorizontalAlignmentProperty, typeof(Items2Panel));
            }
            set {
                SetValue(Items2Panel.IgnoreContent2HorizontalAlignmentProperty, value);
            }
        }
        /// <summary>
        /// Hidden with Browsable(false) at member level, as in the style; it is the only member
        /// here marked that way.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "StretchedContent")]
        [Browsable(false)]
        public StretchedContentType StretchedContent {
            get {
                return this.GetValue<StretchedContentType>(Items2Panel.StretchedContentProperty, typeof(Items2Panel));
            }
            set {
                SetValue(Items2Panel.StretchedContentProperty, value);
            }
        }
        /// <summary>
        /// double indent on VerticalIndentProperty, the vertical twin of HorizontalIndent.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "VerticalIndent")]
        public double VerticalIndent {
            get {
                return this.GetValue<double>(Items2Panel.VerticalIndentProperty, typeof(Items2Panel));
            }
            set {
                SetValue(Items2Panel.VerticalIndentProperty, value);
            }
        }
        /// <summary>
        /// Thickness on VerticalPaddingProperty, the vertical twin of HorizontalPadding.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "VerticalPadding")]
        public Thickness VerticalPadding {
            get {
                return this.GetValue<Thickness>(Items2Panel.VerticalPaddingProperty, typeof(Items2Panel));
            }
            set {
                SetValue(Items2Panel.VerticalPaddingProperty, value);
            }
        }
    }
}
