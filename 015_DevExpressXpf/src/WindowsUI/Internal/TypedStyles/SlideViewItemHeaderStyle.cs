/*
 * Builds styles for SlideViewItemHeader on top of veContentControlStyle and exposes three of its
 * dependency properties. Each setting comes as a pair of members. The typed member stores a
 * literal through SetValue and reads it back through GetValue, with SlideViewItemHeader as owner
 * type. The _Source member stores a markup extension through SetSource and reads it with
 * GetSource_ under the same key. Both members of a pair carry one DXTypedStyleDescription name.
 */
namespace DevExpress.Xpf.WindowsUI.Internal.TypedStyles {
    using System;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    using DevExpress.Xpf.WindowsUI.Base.TypedStyles;

    public class SlideViewItemHeaderStyle : veContentControlStyle {
        protected override Type GetTargetType() {
            return typeof(SlideViewItemHeader);
        }
        /// <summary>
        /// The template is passed to SetValue as given under InteractiveHeaderTemplateProperty,
        /// including null.
        /// </summary>
        [DXTypedStyleDescription(typeof(SlideViewItemHeader), "InteractiveHeaderTemplate")]
        public System.Windows.DataTemplate InteractiveHeaderTemplate {
            get { return this.GetValue<System.Windows.DataTemplate>(SlideViewItemHeader.InteractiveHeaderTemplateProperty, typeof(SlideViewItemHeader)); }
            set { SetValue(SlideViewItemHeader.InteractiveHeaderTemplateProperty, value); }
        }
        /// <summary>
        /// Returns whatever GetSource_ holds for InteractiveHeaderTemplateProperty, which is a
        /// MarkupExtension rather than a DataTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(SlideViewItemHeader), "InteractiveHeaderTemplate")]
        public MarkupExtension InteractiveHeaderTemplate_Source {
            get { return GetSource_(SlideViewItemHeader.InteractiveHeaderTemplateProperty); }
            set { SetSource(SlideViewItemHeader.InteractiveHeaderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItemHeader), "IsHeaderInteractive")]
        public bool IsHeaderInteractive {
            get { return this.GetValue<bool>(SlideViewItemHeader.IsHeaderInteractiveProperty, typeof(SlideViewItemHeader)); }
            set { SetValue(SlideViewItemHeader.IsHeaderInteractiveProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItemHeader), "IsHeaderInteractive")]
        public MarkupExtension IsHeaderInteractive_Source {
            get { return GetSource_(SlideViewItemHeader.IsHeaderInteractiveProperty); }
            set { SetSource(SlideViewItemHeader.IsHeaderInteractiveProperty, value); }
        }
        /// <summary>
        /// IsSticky is a bool, so the getter's GetValue&lt;bool&gt; can't yield null. Its attribute
        /// name must match the one on IsSticky_Source for the pair to line up.
        /// </summary>
        [DXTypedStyleDescription(typeof(SlideViewItemHeader), "IsSticky")]
        public bool IsSticky {
            get { return this.GetValue<bool>(SlideViewItemHeader.IsStickyProperty, typeof(SlideViewItemHeader)); }
            set { SetValue(SlideViewItemHeader.IsStickyProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItemHeader), "IsSticky")]
        public MarkupExtension IsSticky_Source {
            get { return GetSource_(SlideViewItemHeader.IsStickyProperty); }
            set { SetSource(SlideViewItemHeader.IsStickyProperty, value); }
        }
    }
}
