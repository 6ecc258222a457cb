/*
 * Typed style for Items2Panel, built on PanelStyle, that reports Items2Panel as its target type.
 * It covers fourteen Items2Panel dependency properties, and each one gets two members. The typed
 * member's getter calls GetValue with the property and typeof(Items2Panel), and its setter calls
 * SetValue. The member suffixed _Source sends the same property to GetSource_ and SetSource so the
 * value can be given as a MarkupExtension. Every member carries a DXTypedStyleDescription naming
 * Items2Panel and the property name. Each pair shares the key and that name, so a rename must
 * change both members and the attribute string together.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System;
    using System.ComponentModel;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using System.Windows.TypedStyles;
    using DevExpress.Xpf.Core;
    using DevExpress.Xpf.Core.TypedStyles;

    /// <summary>
    /// Browsable(false) hides the class from property browsers and designers that honour
    /// BrowsableAttribute. It has no effect on use from code or XAML.
    /// </summary>
    [Browsable(false)]
    public class Items2PanelStyle : PanelStyle {
        /// <summary>
        /// Replaces the PanelStyle answer. Every property key used below is declared on
        /// Items2Panel, which matches this target.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(Items2Panel);
        }
        /// <summary>
        /// Dock is the WPF enum Left, Top, Right, Bottom. Set from XAML, the text "Right" is
        /// converted to Dock.Right before the setter runs.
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
        /// MarkupExtension view of AlignmentProperty. It uses the same key as Alignment, so the two
        /// members address one property, not two.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "Alignment")]
        public MarkupExtension Alignment_Source {
            get {
                return GetSource_(Items2Panel.AlignmentProperty);
            }
            set {
                SetSource(Items2Panel.AlignmentProperty, value);
            }
        }
        /// <summary>
        /// Takes a UIElement for the first content slot. The setter does no checking, so null is
        /// passed on to SetValue as it is.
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
        /// Source form of Content1Property. It is handled by GetSource_ and SetSource instead of
        /// the typed accessors.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "Content1")]
        public MarkupExtension Content1_Source {
            get {
                return GetSource_(Items2Panel.Content1Property);
            }
            set {
                SetSource(Items2Panel.Content1Property, value);
            }
        }
        /// <summary>
        /// Thickness holds four sides. From XAML, "4,2" gives Left 4, Top 2, Right 4, Bottom 2, and
        /// "4" gives 4 on every side.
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
        /// Source form of Content1PaddingProperty, using the same key as the typed member above.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "Content1Padding")]
        public MarkupExtension Content1Padding_Source {
            get {
                return GetSource_(Items2Panel.Content1PaddingProperty);
            }
            set {
                SetSource(Items2Panel.Content1PaddingProperty, value);
            }
        }
        /// <summary>
        /// Second content slot. It works through Content2Property just as Content1 works through
        /// Content1Property, so keep the two keys distinct when editing.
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
        /// Source form of Content2Property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "Content2")]
        public MarkupExtension Content2_Source {
            get {
                return GetSource_(Items2Panel.Content2Property);
            }
            set {
                SetSource(Items2Panel.Content2Property, value);
            }
        }
        /// <summary>
        /// Thickness is a struct, so the getter hands back a copy. To change one side, build a new
        /// Thickness and assign it, because assigning to a side of the returned value does not
        /// compile.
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
        /// Source form of Content2PaddingProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "Content2Padding")]
        public MarkupExtension Content2Padding_Source {
            get {
                return GetSource_(Items2Panel.Content2PaddingProperty);
            }
            set {
                SetSource(Items2Panel.Content2PaddingProperty, value);
            }
        }
        /// <summary>
        /// Another Thickness, read with the same owner type argument, typeof(Items2Panel), that
        /// every getter in the class passes.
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
        /// Source form of EmptyPaddingProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "EmptyPadding")]
        public MarkupExtension EmptyPadding_Source {
            get {
                return GetSource_(Items2Panel.EmptyPaddingProperty);
            }
            set {
                SetSource(Items2Panel.EmptyPaddingProperty, value);
            }
        }
        /// <summary>
        /// A bool switch for the first slot. From XAML it takes "True" or "False", in any letter
        /// case.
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
        /// Source form of FillContent1Property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "FillContent1")]
        public MarkupExtension FillContent1_Source {
            get {
                return GetSource_(Items2Panel.FillContent1Property);
            }
            set {
                SetSource(Items2Panel.FillContent1Property, value);
            }
        }
        /// <summary>
        /// Counterpart of FillContent1 for the second slot, on its own FillContent2Property.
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
        /// Source form of FillContent2Property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "FillContent2")]
        public MarkupExtension FillContent2_Source {
            get {
                return GetSource_(Items2Panel.FillContent2Property);
            }
            set {
                SetSource(Items2Panel.FillContent2Property, value);
            }
        }
        /// <summary>
        /// A double. From XAML, text such as "8" or "NaN" goes through the standard double
        /// conversion before SetValue.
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
        /// Source form of HorizontalIndentProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "HorizontalIndent")]
        public MarkupExtension HorizontalIndent_Source {
            get {
                return GetSource_(Items2Panel.HorizontalIndentProperty);
            }
            set {
                SetSource(Items2Panel.HorizontalIndentProperty, value);
            }
        }
        /// <summary>
        /// HorizontalPadding and VerticalPadding are Thickness properties separate from the
        /// per-content and empty paddings, and each has its own key.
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
        /// Source form of HorizontalPaddingProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "HorizontalPadding")]
        public MarkupExtension HorizontalPadding_Source {
            get {
                return GetSource_(Items2Panel.HorizontalPaddingProperty);
            }
            set {
                SetSource(Items2Panel.HorizontalPaddingProperty, value);
            }
        }
        /// <summary>
        /// Only Content2 has this alignment switch; no member of the class offers the same for
        /// Content1.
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
        /// Source form of IgnoreContent2HorizontalAlignmentProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "IgnoreContent2HorizontalAlignment")]
        public MarkupExtension IgnoreContent2HorizontalAlignment_Source {
            get {
                return GetSource_(Items2Panel.IgnoreContent2HorizontalAlignmentProperty);
            }
            set {
                SetSource(Items2Panel.IgnoreContent2HorizontalAlignmentProperty, value);
            }
        }
        /// <summary>
        /// Marked Browsable(false) individually as well as through the class. Only this member and
        /// its _Source pair carry the attribute at member level.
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
        /// Source form of StretchedContentProperty, hidden in the same way as its typed twin.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "StretchedContent")]
        [Browsable(false)]
        public MarkupExtension StretchedContent_Source {
            get {
                return GetSource_(Items2Panel.StretchedContentProperty);
            }
            set {
                SetSource(Items2Panel.StretchedContentProperty, value);
            }
        }
        /// <summary>
        /// Vertical counterpart of HorizontalIndent, a double on VerticalIndentProperty.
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
        /// Source form of VerticalIndentProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "VerticalIndent")]
        public MarkupExtension VerticalIndent_Source {
            get {
                return GetSource_(Items2Panel.VerticalIndentProperty);
            }
            set {
                SetSource(Items2Panel.VerticalIndentProperty, value);
            }
        }
        /// <summary>
        /// Vertical counterpart of HorizontalPadding, a Thickness on VerticalPaddingProperty.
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
        /// <summary>
        /// Source form of VerticalPaddingProperty, the last pair in the class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Items2Panel), "VerticalPadding")]
        public MarkupExtension VerticalPadding_Source {
            get {
                return GetSource_(Items2Panel.VerticalPaddingProperty);
            }
            set {
                SetSource(Items2Panel.VerticalPaddingProperty, value);
            }
        }
    }
}
