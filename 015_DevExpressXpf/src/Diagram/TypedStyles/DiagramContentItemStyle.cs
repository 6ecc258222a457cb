/*
 * Defines typed style classes for diagram content items. DiagramContentItemStyle extends
 * DiagramItemStyle with strongly typed members for the Content, ContentTemplate,
 * ContentTemplateSelector and CornerRadius dependency properties of DiagramContentItem.
 * MasterDetailColumnDiagramItemStyle keeps those members and changes only the target type. Each
 * getter reads through GetValue, keyed by the dependency property and its owner type, and each
 * setter passes that same dependency property to the inherited SetValue or SetSource. Every
 * property comes as a pair: a member that takes a literal value, and a _Source twin that takes a
 * MarkupExtension for the same dependency property.
 */
using System;
using System.ComponentModel.Design.Serialization;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.Diagram;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Diagram.TypedStyles {
    public class DiagramContentItemStyle : DiagramItemStyle {
        /// <summary>
        /// Reports DiagramContentItem as the element type this style describes; because it is an
        /// override, a subclass can point the same inherited setters at another item type by
        /// overriding it again.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(DiagramContentItem);
        }
        [DXTypedStyleDescription(typeof(DiagramContentItem), "Content")]
        public object Content {
            get { return this.GetValue<object>(DiagramContentItem.ContentProperty, typeof(DiagramContentItem)); }
            set { SetValue(DiagramContentItem.ContentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramContentItem), "Content")]
        public MarkupExtension Content_Source {
            get { return GetSource_(DiagramContentItem.ContentProperty); }
            set { SetSource(DiagramContentItem.ContentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramContentItem), "ContentTemplate")]
        public DataTemplate ContentTemplate {
            get { return this.GetValue<DataTemplate>(DiagramContentItem.ContentTemplateProperty, typeof(DiagramContentItem)); }
            set { SetValue(DiagramContentItem.ContentTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramContentItem), "ContentTemplate")]
        public MarkupExtension ContentTemplate_Source {
            get { return GetSource_(DiagramContentItem.ContentTemplateProperty); }
            set { SetSource(DiagramContentItem.ContentTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramContentItem), "ContentTemplateSelector")]
        public DataTemplateSelector ContentTemplateSelector {
            get { return this.GetValue<DataTemplateSelector>(DiagramContentItem.ContentTemplateSelectorProperty, typeof(DiagramContentItem)); }
            set { SetValue(DiagramContentItem.ContentTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramContentItem), "ContentTemplateSelector")]
        public MarkupExtension ContentTemplateSelector_Source {
            get { return GetSource_(DiagramContentItem.ContentTemplateSelectorProperty); }
            set { SetSource(DiagramContentItem.ContentTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramContentItem), "CornerRadius")]
        public CornerRadius CornerRadius {
            get { return this.GetValue<CornerRadius>(DiagramContentItem.CornerRadiusProperty, typeof(DiagramContentItem)); }
            set { SetValue(DiagramContentItem.CornerRadiusProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramContentItem), "CornerRadius")]
        public MarkupExtension CornerRadius_Source {
            get { return GetSource_(DiagramContentItem.CornerRadiusProperty); }
            set { SetSource(DiagramContentItem.CornerRadiusProperty, value); }
        }
    }
}
namespace DevExpress.Xpf.DataAccess.Native.Editors.TypedStyles {
    using DevExpress.Xpf.Diagram;
    using DevExpress.Xpf.Diagram.TypedStyles;
    /// <summary>
    /// Adds no members of its own: it inherits all four content properties and their _Source twins,
    /// and the override below only changes the type that GetTargetType reports to the master-detail
    /// column item.
    /// </summary>
    public class MasterDetailColumnDiagramItemStyle : DiagramContentItemStyle {
        protected override Type GetTargetType() {
            return typeof(DevExpress.Xpf.DataAccess.Native.Editors.MasterDetailColumnDiagramItem);
        }
    }
}
