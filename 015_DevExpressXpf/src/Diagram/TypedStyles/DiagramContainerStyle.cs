/*
 * Strongly typed style for DiagramContainer, in which each public value property mirrors one
 * DiagramContainer dependency property. Setting a property hands the value to SetValue with that
 * dependency property. Reading it calls GetValue<T> with the dependency property and
 * typeof(DiagramContainer) as owner, where T is the property's own C# type. Every value property
 * has a _Source twin of type MarkupExtension that goes through GetSource_ and SetSource on the
 * same dependency property, so a markup extension can stand in for a literal. The class inherits
 * AdjustBoundsBehavior and IsSnapScope from DiagramContainerBaseStyle and is itself the base of
 * MasterDetailQueryDiagramContainerStyle.
 */
using System;
using DevExpress.Diagram.Core;
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows.Media;
namespace DevExpress.Xpf.Diagram.TypedStyles {
    public class DiagramContainerStyle : DevExpress.Xpf.Diagram.TypedStyles.DiagramContainerBaseStyle {
        /// <summary>
        /// Narrows the DiagramContainerBase target one level down.
        /// MasterDetailQueryDiagramContainerStyle overrides it again, so the most derived override
        /// decides the type an instance reports, even though inherited getters such as IsSnapScope
        /// still pass typeof(DiagramContainerBase) as owner.
        /// </summary>
        protected override Type GetTargetType() { return typeof(DiagramContainer); }
        /// <summary>
        /// Bool setter for CanAddItemsProperty. For example, CanAddItems = false in a style calls
        /// SetValue(DiagramContainer.CanAddItemsProperty, false), and the getter reads it back as
        /// GetValue&lt;bool&gt; with the same key.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.CanAddItems))]
        public bool CanAddItems {
            get { return GetValue<bool>(DiagramContainer.CanAddItemsProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.CanAddItemsProperty, value); }
        }
        /// <summary>
        /// Carries the same description and Behavior category as CanAddItems, so a property grid
        /// groups the value and its markup-extension twin together.
        /// </summary>
        [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.CanAddItems))]
        [Category("Behavior")] public System.Windows.Markup.MarkupExtension CanAddItems_Source { get { return GetSource_(DiagramContainer.CanAddItemsProperty); } set { SetSource(DiagramContainer.CanAddItemsProperty, value); } }
        /// <summary>
        /// Bool tied to ClipItemsToBoundsProperty. Only its Appearance category sets it apart from
        /// the Behavior flags around it.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ClipItemsToBounds))]
        [Category("Appearance")]
        public bool ClipItemsToBounds {
            get { return GetValue<bool>(DiagramContainer.ClipItemsToBoundsProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ClipItemsToBoundsProperty, value); }
        }
        /// <summary>
        /// A MarkupExtension assigned here targets ClipItemsToBoundsProperty, the same key the bool
        /// property writes, so the value form and the source form both address one dependency
        /// property.
        /// </summary>
        [Category("Appearance")] [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ClipItemsToBounds))] public System.Windows.Markup.MarkupExtension ClipItemsToBounds_Source { get { return GetSource_(DiagramContainer.ClipItemsToBoundsProperty); } set { SetSource(DiagramContainer.ClipItemsToBoundsProperty, value); } }
        /// <summary>
        /// Brush-typed setter keyed on ContentBackgroundProperty. Unlike its neighbours, it carries
        /// only the description attribute and no Category.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ContentBackground))]
        public Brush ContentBackground {
            get { return GetValue<Brush>(DiagramContainer.ContentBackgroundProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ContentBackgroundProperty, value); }
        }
        /// <summary>
        /// Lets ContentBackground come from a markup extension, for example a StaticResource naming
        /// a brush, instead of a Brush instance. Like its value twin, it has no Category attribute.
        /// </summary>
        [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ContentBackground))] public System.Windows.Markup.MarkupExtension ContentBackground_Source { get { return GetSource_(DiagramContainer.ContentBackgroundProperty); } set { SetSource(DiagramContainer.ContentBackgroundProperty, value); } }
        /// <summary>
        /// Enum-typed setter: the getter's type argument is ContainerDragMode, the same as the
        /// property type, which holds for every getter in this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.DragMode))]
        [Category("Behavior")]
        public ContainerDragMode DragMode {
            get { return GetValue<ContainerDragMode>(DiagramContainer.DragModeProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.DragModeProperty, value); }
        }
        /// <summary>
        /// Source twin for DragMode, keyed on DragModeProperty under the same Behavior category and
        /// description.
        /// </summary>
        [Category("Behavior")] [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.DragMode))] public System.Windows.Markup.MarkupExtension DragMode_Source { get { return GetSource_(DiagramContainer.DragModeProperty); } set { SetSource(DiagramContainer.DragModeProperty, value); } }
        /// <summary>
        /// String-typed setter for HeaderProperty, grouped under Common together with ShowHeader
        /// further down.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.Header))]
        [Category("Common")]
        public string Header {
            get { return GetValue<string>(DiagramContainer.HeaderProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.HeaderProperty, value); }
        }
        /// <summary>
        /// Routes a markup extension to HeaderProperty, so a style can supply the header string
        /// from a resource or binding instead of a literal.
        /// </summary>
        [Category("Common")] [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.Header))] public System.Windows.Markup.MarkupExtension Header_Source { get { return GetSource_(DiagramContainer.HeaderProperty); } set { SetSource(DiagramContainer.HeaderProperty, value); } }
        /// <summary>
        /// Thickness setter for HeaderPadding in the Layout category. In XAML, "4,2" converts to
        /// left 4, top 2, right 4, bottom 2, and that Thickness is what SetValue receives.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.HeaderPadding))]
        [Category("Layout")]
        public Thickness HeaderPadding {
            get { return GetValue<Thickness>(DiagramContainer.HeaderPaddingProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.HeaderPaddingProperty, value); }
        }
        /// <summary>
        /// Markup-extension twin of HeaderPadding, and the only Layout-category source property in
        /// this class.
        /// </summary>
        [Category("Layout")] [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.HeaderPadding))] public System.Windows.Markup.MarkupExtension HeaderPadding_Source { get { return GetSource_(DiagramContainer.HeaderPaddingProperty); } set { SetSource(DiagramContainer.HeaderPaddingProperty, value); } }
        /// <summary>
        /// First of the ItemsCan* bool setters. Each one maps to the DiagramContainer dependency
        /// property with its own name plus Property, and each uses typeof(DiagramContainer) as
        /// owner.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ItemsCanAttachConnectorBeginPoint))]
        public bool ItemsCanAttachConnectorBeginPoint {
            get { return GetValue<bool>(DiagramContainer.ItemsCanAttachConnectorBeginPointProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ItemsCanAttachConnectorBeginPointProperty, value); }
        }
        /// <summary>
        /// Source twin for ItemsCanAttachConnectorBeginPoint; it addresses only the begin-point
        /// dependency property.
        /// </summary>
        [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ItemsCanAttachConnectorBeginPoint))]
        [Category("Behavior")] public System.Windows.Markup.MarkupExtension ItemsCanAttachConnectorBeginPoint_Source { get { return GetSource_(DiagramContainer.ItemsCanAttachConnectorBeginPointProperty); } set { SetSource(DiagramContainer.ItemsCanAttachConnectorBeginPointProperty, value); } }
        /// <summary>
        /// Separate from the begin-point setter: ItemsCanAttachConnectorEndPointProperty is its own
        /// key, so each connector end is set through its own SetValue call.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ItemsCanAttachConnectorEndPoint))]
        [Category("Behavior")]
        public bool ItemsCanAttachConnectorEndPoint {
            get { return GetValue<bool>(DiagramContainer.ItemsCanAttachConnectorEndPointProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ItemsCanAttachConnectorEndPointProperty, value); }
        }
        /// <summary>
        /// Source twin for ItemsCanAttachConnectorEndPoint, keyed on the end-point dependency
        /// property.
        /// </summary>
        [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ItemsCanAttachConnectorEndPoint))]
        [Category("Behavior")] public System.Windows.Markup.MarkupExtension ItemsCanAttachConnectorEndPoint_Source { get { return GetSource_(DiagramContainer.ItemsCanAttachConnectorEndPointProperty); } set { SetSource(DiagramContainer.ItemsCanAttachConnectorEndPointProperty, value); } }
        /// <summary>
        /// Bool for ItemsCanChangeParentProperty, read with GetValue&lt;bool&gt; and written with
        /// SetValue like the other flags in this group.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ItemsCanChangeParent))]
        public bool ItemsCanChangeParent {
            get { return GetValue<bool>(DiagramContainer.ItemsCanChangeParentProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ItemsCanChangeParentProperty, value); }
        }
        /// <summary>
        /// Markup-extension twin of ItemsCanChangeParent. Its attributes match the value property,
        /// so both show the same description.
        /// </summary>
        [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ItemsCanChangeParent))]
        [Category("Behavior")] public System.Windows.Markup.MarkupExtension ItemsCanChangeParent_Source { get { return GetSource_(DiagramContainer.ItemsCanChangeParentProperty); } set { SetSource(DiagramContainer.ItemsCanChangeParentProperty, value); } }
        /// <summary>
        /// Bool for ItemsCanCopyWithoutParentProperty. The delete counterpart below follows the
        /// same pattern with its own key.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ItemsCanCopyWithoutParent))]
        public bool ItemsCanCopyWithoutParent {
            get { return GetValue<bool>(DiagramContainer.ItemsCanCopyWithoutParentProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ItemsCanCopyWithoutParentProperty, value); }
        }
        /// <summary>
        /// Source twin for ItemsCanCopyWithoutParent; it reads through GetSource_ on the same key
        /// the value getter uses.
        /// </summary>
        [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ItemsCanCopyWithoutParent))]
        [Category("Behavior")] public System.Windows.Markup.MarkupExtension ItemsCanCopyWithoutParent_Source { get { return GetSource_(DiagramContainer.ItemsCanCopyWithoutParentProperty); } set { SetSource(DiagramContainer.ItemsCanCopyWithoutParentProperty, value); } }
        /// <summary>
        /// Bool for ItemsCanDeleteWithoutParentProperty. It is set apart from the copy flag above,
        /// since each has its own dependency property.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ItemsCanDeleteWithoutParent))]
        public bool ItemsCanDeleteWithoutParent {
            get { return GetValue<bool>(DiagramContainer.ItemsCanDeleteWithoutParentProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ItemsCanDeleteWithoutParentProperty, value); }
        }
        /// <summary>
        /// Source twin for ItemsCanDeleteWithoutParent under the Behavior category.
        /// </summary>
        [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ItemsCanDeleteWithoutParent))]
        [Category("Behavior")] public System.Windows.Markup.MarkupExtension ItemsCanDeleteWithoutParent_Source { get { return GetSource_(DiagramContainer.ItemsCanDeleteWithoutParentProperty); } set { SetSource(DiagramContainer.ItemsCanDeleteWithoutParentProperty, value); } }
        /// <summary>
        /// Bool for ItemsCanEditProperty, in the Behavior category with the rest of the ItemsCan*
        /// group.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ItemsCanEdit))]
        public bool ItemsCanEdit {
            get { return GetValue<bool>(DiagramContainer.ItemsCanEditProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ItemsCanEditProperty, value); }
        }
        /// <summary>
        /// Source twin for ItemsCanEdit, keyed on ItemsCanEditProperty.
        /// </summary>
        [Category("Behavior")] [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ItemsCanEdit))] public System.Windows.Markup.MarkupExtension ItemsCanEdit_Source { get { return GetSource_(DiagramContainer.ItemsCanEditProperty); } set { SetSource(DiagramContainer.ItemsCanEditProperty, value); } }
        /// <summary>
        /// Bool for ItemsCanMoveProperty. ItemsCanResize and ItemsCanRotate below use the same
        /// get/set shape, each with its own key.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ItemsCanMove))]
        public bool ItemsCanMove {
            get { return GetValue<bool>(DiagramContainer.ItemsCanMoveProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ItemsCanMoveProperty, value); }
        }
        /// <summary>
        /// Source twin for ItemsCanMove; a markup extension given here goes to SetSource with
        /// ItemsCanMoveProperty.
        /// </summary>
        [Category("Behavior")] [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ItemsCanMove))] public System.Windows.Markup.MarkupExtension ItemsCanMove_Source { get { return GetSource_(DiagramContainer.ItemsCanMoveProperty); } set { SetSource(DiagramContainer.ItemsCanMoveProperty, value); } }
        /// <summary>
        /// Bool for ItemsCanResizeProperty, set independently of the move and rotate flags.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ItemsCanResize))]
        public bool ItemsCanResize {
            get { return GetValue<bool>(DiagramContainer.ItemsCanResizeProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ItemsCanResizeProperty, value); }
        }
        /// <summary>
        /// Source twin for ItemsCanResize, carrying the same description and category as its value
        /// property.
        /// </summary>
        [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ItemsCanResize))]
        [Category("Behavior")] public System.Windows.Markup.MarkupExtension ItemsCanResize_Source { get { return GetSource_(DiagramContainer.ItemsCanResizeProperty); } set { SetSource(DiagramContainer.ItemsCanResizeProperty, value); } }
        /// <summary>
        /// Bool for ItemsCanRotateProperty, read back with GetValue&lt;bool&gt; and
        /// typeof(DiagramContainer) as owner.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ItemsCanRotate))]
        public bool ItemsCanRotate {
            get { return GetValue<bool>(DiagramContainer.ItemsCanRotateProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ItemsCanRotateProperty, value); }
        }
        /// <summary>
        /// Source twin for ItemsCanRotate, keyed on ItemsCanRotateProperty.
        /// </summary>
        [Category("Behavior")] [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ItemsCanRotate))] public System.Windows.Markup.MarkupExtension ItemsCanRotate_Source { get { return GetSource_(DiagramContainer.ItemsCanRotateProperty); } set { SetSource(DiagramContainer.ItemsCanRotateProperty, value); } }
        /// <summary>
        /// Bool for ItemsCanSelectProperty in the Behavior category.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ItemsCanSelect))]
        public bool ItemsCanSelect {
            get { return GetValue<bool>(DiagramContainer.ItemsCanSelectProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ItemsCanSelectProperty, value); }
        }
        /// <summary>
        /// Source twin for ItemsCanSelect, routed through GetSource_ and SetSource on
        /// ItemsCanSelectProperty.
        /// </summary>
        [Category("Behavior")] [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ItemsCanSelect))] public System.Windows.Markup.MarkupExtension ItemsCanSelect_Source { get { return GetSource_(DiagramContainer.ItemsCanSelectProperty); } set { SetSource(DiagramContainer.ItemsCanSelectProperty, value); } }
        /// <summary>
        /// ItemsCanSnapToOtherItems and ItemsCanSnapToThisItem below map to two different
        /// dependency properties, so a style can set either one without the other.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ItemsCanSnapToOtherItems))]
        public bool ItemsCanSnapToOtherItems {
            get { return GetValue<bool>(DiagramContainer.ItemsCanSnapToOtherItemsProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ItemsCanSnapToOtherItemsProperty, value); }
        }
        /// <summary>
        /// Source twin for ItemsCanSnapToOtherItems, keyed on ItemsCanSnapToOtherItemsProperty.
        /// </summary>
        [Category("Behavior")] [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ItemsCanSnapToOtherItems))] public System.Windows.Markup.MarkupExtension ItemsCanSnapToOtherItems_Source { get { return GetSource_(DiagramContainer.ItemsCanSnapToOtherItemsProperty); } set { SetSource(DiagramContainer.ItemsCanSnapToOtherItemsProperty, value); } }
        /// <summary>
        /// Bool for ItemsCanSnapToThisItemProperty, the second of the two snap flags.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ItemsCanSnapToThisItem))]
        public bool ItemsCanSnapToThisItem {
            get { return GetValue<bool>(DiagramContainer.ItemsCanSnapToThisItemProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ItemsCanSnapToThisItemProperty, value); }
        }
        /// <summary>
        /// Source twin for ItemsCanSnapToThisItem under the same Behavior category.
        /// </summary>
        [Category("Behavior")] [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ItemsCanSnapToThisItem))] public System.Windows.Markup.MarkupExtension ItemsCanSnapToThisItem_Source { get { return GetSource_(DiagramContainer.ItemsCanSnapToThisItemProperty); } set { SetSource(DiagramContainer.ItemsCanSnapToThisItemProperty, value); } }
        /// <summary>
        /// Object-typed setter in Appearance: the value is a ContainerShapeDescription instance
        /// keyed on ShapeProperty, not a bool or enum.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.Shape))]
        [Category("Appearance")]
        public ContainerShapeDescription Shape {
            get { return GetValue<ContainerShapeDescription>(DiagramContainer.ShapeProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ShapeProperty, value); }
        }
        /// <summary>
        /// Markup-extension twin of Shape, for example a StaticResource extension naming a
        /// ContainerShapeDescription resource instead of an inline instance.
        /// </summary>
        [Category("Appearance")] [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.Shape))] public System.Windows.Markup.MarkupExtension Shape_Source { get { return GetSource_(DiagramContainer.ShapeProperty); } set { SetSource(DiagramContainer.ShapeProperty, value); } }
        /// <summary>
        /// Bool for ShowHeaderProperty in the Common category alongside Header. Header and
        /// ShowHeader are set through separate keys.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramContainer), nameof(DiagramContainer.ShowHeader))]
        [Category("Common")]
        public bool ShowHeader {
            get { return GetValue<bool>(DiagramContainer.ShowHeaderProperty, typeof(DiagramContainer)); }
            set { SetValue(DiagramContainer.ShowHeaderProperty, value); }
        }
        /// <summary>
        /// Last source twin. Like all the others, it hands its MarkupExtension to SetSource with
        /// ShowHeaderProperty and reads it back through GetSource_.
        /// </summary>
        [Category("Common")] [DXTypedStyleDescription(typeof (DiagramContainer), nameof(DiagramContainer.ShowHeader))] public System.Windows.Markup.MarkupExtension ShowHeader_Source { get { return GetSource_(DiagramContainer.ShowHeaderProperty); } set { SetSource(DiagramContainer.ShowHeaderProperty, value); } }
    }
}
