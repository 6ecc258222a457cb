/*
 * Exposes the dependency properties of DiagramContainer as strongly typed trigger properties. Each
 * getter passes a static DiagramContainer property field and the DiagramContainer type to the
 * inherited GetValue<T>, and each setter passes the same field and the value to SetValue, so the
 * class holds no state. System.ComponentModel attributes group the properties into categories for
 * property browsers or hide them, and DXTypedStyleDescription records the control type and
 * property name for each one. MasterDetailQueryDiagramContainerTriggerExtension derives from this
 * class and adds nothing, so it exposes exactly this property set.
 */
namespace DevExpress.Xpf.Diagram.TypedStyles {
	using DevExpress.Diagram.Core;
	using DevExpress.Xpf.Diagram;
	using DevExpress.Xpf.TypedStyles;
	using System.ComponentModel;
	using System.Windows;
	using System.Windows.Media;
	/// <summary>
	/// Derives from DiagramContainerBaseTriggerExtension and adds the container-specific
	/// properties, such as header settings, the content background and shape, drag mode, and the
	/// Items* permission flags. Unlike the style classes, it has no MarkupExtension "_Source"
	/// members, so each property accepts only plain values.
	/// </summary>
	public class DiagramContainerTriggerExtension : DiagramContainerBaseTriggerExtension {
		/// <summary>
		/// Each property carries two attributes. DXTypedStyleDescription names the DiagramContainer
		/// property it maps to, and Category from System.ComponentModel sets the group, Behavior in
		/// this case, in which property browsers list it.
		/// </summary>
		[DXTypedStyleDescription(typeof(DiagramContainer), "CanAddItems")]
		[Category("Behavior")]
		public bool CanAddItems {
			get { return this.GetValue<bool>(DiagramContainer.CanAddItemsProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.CanAddItemsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "ClipItemsToBounds")]
		[Category("Appearance")]
		public bool ClipItemsToBounds {
			get { return this.GetValue<bool>(DiagramContainer.ClipItemsToBoundsProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ClipItemsToBoundsProperty, value); }
		}
		/// <summary>
		/// ContentBackground has no Category attribute, unlike its neighbours. Property browsers
		/// that group by category therefore place it under their default group instead of
		/// Appearance.
		/// </summary>
		[DXTypedStyleDescription(typeof(DiagramContainer), "ContentBackground")]

		public Brush ContentBackground {
			get { return this.GetValue<Brush>(DiagramContainer.ContentBackgroundProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ContentBackgroundProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "DragMode")]
		[Category("Behavior")]
		public ContainerDragMode DragMode {
			get { return this.GetValue<ContainerDragMode>(DiagramContainer.DragModeProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.DragModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "Header")]
		[Category("Common")]
		public string Header {
			get { return this.GetValue<string>(DiagramContainer.HeaderProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.HeaderProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "HeaderPadding")]
		[Category("Layout")]
		public Thickness HeaderPadding {
			// HeaderPadding is a Thickness, a value type, so the getter returns a Thickness value
			// from GetValue<T> rather than a reference that could be null.
			get { return this.GetValue<Thickness>(DiagramContainer.HeaderPaddingProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.HeaderPaddingProperty, value); }
		}
		/// <summary>
		/// The Items* flags from here down all follow the same pattern. Each is a bool in the
		/// Behavior category, forwarding to the DiagramContainer field of the same name with a
		/// "Property" suffix.
		/// </summary>
		[DXTypedStyleDescription(typeof(DiagramContainer), "ItemsCanAttachConnectorBeginPoint")]
		[Category("Behavior")]
		public bool ItemsCanAttachConnectorBeginPoint {
			get { return this.GetValue<bool>(DiagramContainer.ItemsCanAttachConnectorBeginPointProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ItemsCanAttachConnectorBeginPointProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "ItemsCanAttachConnectorEndPoint")]
		[Category("Behavior")]
		public bool ItemsCanAttachConnectorEndPoint {
			get { return this.GetValue<bool>(DiagramContainer.ItemsCanAttachConnectorEndPointProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ItemsCanAttachConnectorEndPointProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "ItemsCanChangeParent")]
		[Category("Behavior")]
		public bool ItemsCanChangeParent {
			get { return this.GetValue<bool>(DiagramContainer.ItemsCanChangeParentProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ItemsCanChangeParentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "ItemsCanCopyWithoutParent")]
		[Category("Behavior")]
		public bool ItemsCanCopyWithoutParent {
			get { return this.GetValue<bool>(DiagramContainer.ItemsCanCopyWithoutParentProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ItemsCanCopyWithoutParentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "ItemsCanDeleteWithoutParent")]
		[Category("Behavior")]
		public bool ItemsCanDeleteWithoutParent {
			get { return this.GetValue<bool>(DiagramContainer.ItemsCanDeleteWithoutParentProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ItemsCanDeleteWithoutParentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "ItemsCanEdit")]
		[Category("Behavior")]
		public bool ItemsCanEdit {
			get { return this.GetValue<bool>(DiagramContainer.ItemsCanEditProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ItemsCanEditProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "ItemsCanMove")]
		[Category("Behavior")]
		public bool ItemsCanMove {
			get { return this.GetValue<bool>(DiagramContainer.ItemsCanMoveProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ItemsCanMoveProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "ItemsCanResize")]
		[Category("Behavior")]
		public bool ItemsCanResize {
			get { return this.GetValue<bool>(DiagramContainer.ItemsCanResizeProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ItemsCanResizeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "ItemsCanRotate")]
		[Category("Behavior")]
		public bool ItemsCanRotate {
			get { return this.GetValue<bool>(DiagramContainer.ItemsCanRotateProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ItemsCanRotateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "ItemsCanSelect")]
		[Category("Behavior")]
		public bool ItemsCanSelect {
			get { return this.GetValue<bool>(DiagramContainer.ItemsCanSelectProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ItemsCanSelectProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "ItemsCanSnapToOtherItems")]
		[Category("Behavior")]
		public bool ItemsCanSnapToOtherItems {
			get { return this.GetValue<bool>(DiagramContainer.ItemsCanSnapToOtherItemsProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ItemsCanSnapToOtherItemsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "ItemsCanSnapToThisItem")]
		[Category("Behavior")]
		public bool ItemsCanSnapToThisItem {
			get { return this.GetValue<bool>(DiagramContainer.ItemsCanSnapToThisItemProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ItemsCanSnapToThisItemProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "Shape")]
		[Category("Appearance")]
		public ContainerShapeDescription Shape {
			get { return this.GetValue<ContainerShapeDescription>(DiagramContainer.ShapeProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ShapeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "ShowHeader")]
		[Category("Common")]
		public bool ShowHeader {
			get { return this.GetValue<bool>(DiagramContainer.ShowHeaderProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ShowHeaderProperty, value); }
		}
		/// <summary>
		/// Browsable(false) hides EditorBounds from property browsers. It can still be set in code
		/// or markup, because the getter and setter follow the same pattern as the visible
		/// properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(DiagramContainer), "EditorBounds")]
		[Browsable(false)]
		public Rect EditorBounds {
			get { return this.GetValue<Rect>(DiagramContainer.EditorBoundsProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.EditorBoundsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DiagramContainer), "ShapeGeometry")]
		[Browsable(false)]
		public ShapeGeometry ShapeGeometry {
			get { return this.GetValue<ShapeGeometry>(DiagramContainer.ShapeGeometryProperty, typeof(DiagramContainer)); }
			set { SetValue(DiagramContainer.ShapeGeometryProperty, value); }
		}
	}
}
