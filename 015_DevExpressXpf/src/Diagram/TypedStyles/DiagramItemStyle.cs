/*
 * Lets a style aimed at DiagramItem be filled in through ordinary typed CLR properties instead of
 * raw dependency-property setters. Each DiagramItem property appears as a pair of members that
 * share one key, the static DiagramItem.XxxProperty field. The plain member reads through the
 * inherited GetValue<T>, passing the DiagramItem type, and writes through SetValue. Its _Source
 * twin reads through GetSource_ and writes through SetSource, carrying a MarkupExtension such as a
 * Binding in place of a literal value. GetTargetType ties the whole object to DiagramItem, and the
 * class declares no fields, so any state sits behind those inherited ControlStyle methods.
 */
namespace DevExpress.Xpf.Diagram.TypedStyles {
    public class DiagramItemStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        /// <summary>
        /// Names DiagramItem as the type this style describes. Every key used below is a static
        /// field on that same class, so the returned type and the keys must stay in agreement if
        /// either is changed.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Diagram.DiagramItem);
        }
        /// <summary>
        /// The pairs from here on are in ordinal alphabetical order of property name, which makes a
        /// missing or duplicated pair easy to spot. This is a plain bool rather than bool?, so a
        /// read always yields true or false and null cannot be assigned at compile time.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "AffectedByLayoutAlgorithms")]
        public bool AffectedByLayoutAlgorithms {
            // The generic argument System.Boolean matches the declared type bool. If the
            // property's type is ever changed, this argument must change with it, because nothing
            // else in this class checks them against each other.
            get { return GetValue<System.Boolean>(DevExpress.Xpf.Diagram.DiagramItem.AffectedByLayoutAlgorithmsProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // The value is boxed to a bool before SetValue sees it. For example,
            // AffectedByLayoutAlgorithms = true hands over a boxed true, keyed by
            // AffectedByLayoutAlgorithmsProperty.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.AffectedByLayoutAlgorithmsProperty, value); }
        }
        /// <summary>
        /// This is the markup twin of the member above. It uses the identical key, so a Binding or
        /// resource extension assigned here and a literal assigned there both aim at the same
        /// DiagramItem property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "AffectedByLayoutAlgorithms")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension AffectedByLayoutAlgorithms_Source {
            // GetSource_ takes only the key. Unlike the typed getters, it is given no type
            // argument and no owner type.
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.AffectedByLayoutAlgorithmsProperty); }
            // The MarkupExtension is forwarded as received. This class does not inspect or convert
            // it, so null reaches SetSource unchanged.
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.AffectedByLayoutAlgorithmsProperty, value); }
        }
        /// <summary>
        /// Grouped under Layout. Sides is an enum, so assigning it boxes a Sides value, not an int,
        /// and the getter requests exactly that enum type back.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "Anchors")]
        public DevExpress.Diagram.Core.Sides Anchors {
            get { return GetValue<DevExpress.Diagram.Core.Sides>(DevExpress.Xpf.Diagram.DiagramItem.AnchorsProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // No range or combination check happens here, so any value the Sides type can hold is
            // passed straight to SetValue.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.AnchorsProperty, value); }
        }
        /// <summary>
        /// This uses the same AnchorsProperty key as Anchors, so this member and Anchors are two
        /// routes to one setting.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "Anchors")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension Anchors_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.AnchorsProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.AnchorsProperty, value); }
        }
        /// <summary>
        /// Grouped under Size &amp; Position. No range check or normalisation happens here. For
        /// example, Angle = 45 becomes 45.0 at compile time and reaches SetValue as a boxed double,
        /// and 405 or -90 pass through unchanged.
        /// </summary>
        [System.ComponentModel.Category("Size & Position")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "Angle")]
        public double Angle {
            // It reads back as System.Double, matching the declared double. An int would not unbox
            // as a double, so the stored object's type matters to this getter.
            get { return GetValue<System.Double>(DevExpress.Xpf.Diagram.DiagramItem.AngleProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.AngleProperty, value); }
        }
        /// <summary>
        /// This is the markup route for the same AngleProperty key, used when the angle should come
        /// from a binding or resource instead of a fixed number.
        /// </summary>
        [System.ComponentModel.Category("Size & Position")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "Angle")]
        public System.Windows.Markup.MarkupExtension Angle_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.AngleProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.AngleProperty, value); }
        }
        /// <summary>
        /// Browsable(false) keeps this out of property browsers, but it remains settable from code
        /// and XAML. Because the type is nullable, null and an actual theme color id are both valid
        /// assignments.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "BackgroundId")]
        [System.ComponentModel.Browsable(false)]
        public System.Nullable<DevExpress.Diagram.Core.DiagramThemeColorId> BackgroundId {
            get { return GetValue<System.Nullable<DevExpress.Diagram.Core.DiagramThemeColorId>>(DevExpress.Xpf.Diagram.DiagramItem.BackgroundIdProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // C# boxing rules decide what SetValue receives. Assigning null passes a null
            // reference, while assigning a color id passes the bare boxed enum value, not a
            // Nullable wrapper.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.BackgroundIdProperty, value); }
        }
        /// <summary>
        /// This is the hidden markup twin of BackgroundId. It carries the same Browsable(false)
        /// flag, so both routes for this key stay out of property browsers.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "BackgroundId")]
        public System.Windows.Markup.MarkupExtension BackgroundId_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.BackgroundIdProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.BackgroundIdProperty, value); }
        }
        /// <summary>
        /// This is three-state: true, false or null. A read gives back whichever of the three the
        /// underlying property yields, so callers must handle null rather than assume a bool.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanAttachConnectorBeginPoint")]
        public System.Nullable<bool> CanAttachConnectorBeginPoint {
            get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.Diagram.DiagramItem.CanAttachConnectorBeginPointProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // For example, CanAttachConnectorBeginPoint = false passes a boxed false, and
            // assigning null passes a null reference. Those are the only two shapes SetValue can
            // get from this setter.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanAttachConnectorBeginPointProperty, value); }
        }
        /// <summary>
        /// This is the markup route for CanAttachConnectorBeginPointProperty, the same key the
        /// typed member writes to.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanAttachConnectorBeginPoint")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension CanAttachConnectorBeginPoint_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanAttachConnectorBeginPointProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanAttachConnectorBeginPointProperty, value); }
        }
        /// <summary>
        /// This has the same nullable shape as the begin-point member but a separate key. Setting
        /// one of the two never writes the other through this class.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanAttachConnectorEndPoint")]
        public System.Nullable<bool> CanAttachConnectorEndPoint {
            get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.Diagram.DiagramItem.CanAttachConnectorEndPointProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // This writes only CanAttachConnectorEndPointProperty. The begin-point key is
            // untouched here.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanAttachConnectorEndPointProperty, value); }
        }
        /// <summary>
        /// This is the markup twin sharing CanAttachConnectorEndPointProperty with the typed member
        /// above.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanAttachConnectorEndPoint")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension CanAttachConnectorEndPoint_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanAttachConnectorEndPointProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanAttachConnectorEndPointProperty, value); }
        }
        /// <summary>
        /// This is three-state like the other nullable Can flags. It reads through
        /// GetValue&lt;bool?&gt;, so null survives the round trip instead of collapsing to false.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanChangeParent")]
        public System.Nullable<bool> CanChangeParent {
            get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.Diagram.DiagramItem.CanChangeParentProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // A nullable value boxes to bool or null on its way to SetValue, as in the other
            // nullable setters here.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanChangeParentProperty, value); }
        }
        /// <summary>
        /// This is the markup route for CanChangeParentProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanChangeParent")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension CanChangeParent_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanChangeParentProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanChangeParentProperty, value); }
        }
        /// <summary>
        /// This is a plain bool, unlike CanCopyWithoutParent just below. Through this member a
        /// style can only say true or false for copying, never leave it null.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanCopy")]
        public bool CanCopy {
            // It is read as System.Boolean, in step with the declared type. Making this property
            // nullable would mean changing this generic argument too.
            get { return GetValue<System.Boolean>(DevExpress.Xpf.Diagram.DiagramItem.CanCopyProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanCopyProperty, value); }
        }
        /// <summary>
        /// This is the markup twin for CanCopyProperty. A binding here can supply the value that
        /// the plain bool member would otherwise fix.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanCopy")]
        public System.Windows.Markup.MarkupExtension CanCopy_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanCopyProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanCopyProperty, value); }
        }
        /// <summary>
        /// This is nullable, whereas the related CanCopy is not, so these two copy flags differ in
        /// whether null can be expressed.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanCopyWithoutParent")]
        [System.ComponentModel.Category("Behavior")]
        public System.Nullable<bool> CanCopyWithoutParent {
            get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.Diagram.DiagramItem.CanCopyWithoutParentProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // For example, CanCopyWithoutParent = null passes a null reference to SetValue, not
            // false.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanCopyWithoutParentProperty, value); }
        }
        /// <summary>
        /// This is the markup route for CanCopyWithoutParentProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanCopyWithoutParent")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension CanCopyWithoutParent_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanCopyWithoutParentProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanCopyWithoutParentProperty, value); }
        }
        /// <summary>
        /// This is a plain bool like CanCopy, with the same pairing: a non-nullable flag followed
        /// by a nullable WithoutParent variant.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanDelete")]
        public bool CanDelete {
            get { return GetValue<System.Boolean>(DevExpress.Xpf.Diagram.DiagramItem.CanDeleteProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // The bool is boxed and handed to SetValue under CanDeleteProperty. No other key is
            // touched.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanDeleteProperty, value); }
        }
        /// <summary>
        /// This is the markup twin for CanDeleteProperty.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanDelete")]
        public System.Windows.Markup.MarkupExtension CanDelete_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanDeleteProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanDeleteProperty, value); }
        }
        /// <summary>
        /// This is nullable, so null is a distinct third state here, unlike CanDelete above.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanDeleteWithoutParent")]
        public System.Nullable<bool> CanDeleteWithoutParent {
            get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.Diagram.DiagramItem.CanDeleteWithoutParentProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // Null reaches SetValue as a null reference, and true or false arrive as boxed bools.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanDeleteWithoutParentProperty, value); }
        }
        /// <summary>
        /// This is the markup route for CanDeleteWithoutParentProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanDeleteWithoutParent")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension CanDeleteWithoutParent_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanDeleteWithoutParentProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanDeleteWithoutParentProperty, value); }
        }
        /// <summary>
        /// This is three-state. Its getter's generic argument Nullable&lt;Boolean&gt; must stay
        /// matched to the declared bool? type.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanEdit")]
        [System.ComponentModel.Category("Behavior")]
        public System.Nullable<bool> CanEdit {
            get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.Diagram.DiagramItem.CanEditProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanEditProperty, value); }
        }
        /// <summary>
        /// This is the markup twin sharing CanEditProperty.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanEdit")]
        public System.Windows.Markup.MarkupExtension CanEdit_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanEditProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanEditProperty, value); }
        }
        /// <summary>
        /// Grouped under Expand &amp; Collapse with the collapse-button members further down. This
        /// is a plain bool, so it cannot be null.
        /// </summary>
        [System.ComponentModel.Category("Expand & Collapse")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanHideSubordinates")]
        public bool CanHideSubordinates {
            get { return GetValue<System.Boolean>(DevExpress.Xpf.Diagram.DiagramItem.CanHideSubordinatesProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // The boxed bool goes to CanHideSubordinatesProperty.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanHideSubordinatesProperty, value); }
        }
        /// <summary>
        /// This is the markup route for CanHideSubordinatesProperty, in the same Expand &amp;
        /// Collapse group.
        /// </summary>
        [System.ComponentModel.Category("Expand & Collapse")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanHideSubordinates")]
        public System.Windows.Markup.MarkupExtension CanHideSubordinates_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanHideSubordinatesProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanHideSubordinatesProperty, value); }
        }
        /// <summary>
        /// This is three-state like the other Can flags in the Behavior group. A null read is a
        /// real result, not a failure.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanMove")]
        public System.Nullable<bool> CanMove {
            get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.Diagram.DiagramItem.CanMoveProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // The setter writes CanMoveProperty only. Related flags such as MoveWithSubordinates
            // use their own keys and are unaffected.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanMoveProperty, value); }
        }
        /// <summary>
        /// This is the markup twin for CanMoveProperty.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanMove")]
        public System.Windows.Markup.MarkupExtension CanMove_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanMoveProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanMoveProperty, value); }
        }
        /// <summary>
        /// This is nullable. For example, CanResize = true hands SetValue a boxed true.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanResize")]
        public System.Nullable<bool> CanResize {
            get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.Diagram.DiagramItem.CanResizeProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // No check ties this to CanMove or CanRotate here. Each flag is written independently.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanResizeProperty, value); }
        }
        /// <summary>
        /// This is the markup route for CanResizeProperty.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanResize")]
        public System.Windows.Markup.MarkupExtension CanResize_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanResizeProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanResizeProperty, value); }
        }
        /// <summary>
        /// This is nullable. It only permits or forbids rotation, and it never changes Angle, which
        /// is a separate key.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanRotate")]
        public System.Nullable<bool> CanRotate {
            get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.Diagram.DiagramItem.CanRotateProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // This writes CanRotateProperty alone.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanRotateProperty, value); }
        }
        /// <summary>
        /// This is the markup twin for CanRotateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanRotate")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension CanRotate_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanRotateProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanRotateProperty, value); }
        }
        /// <summary>
        /// This is a three-state selection flag read back as bool?.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanSelect")]
        public System.Nullable<bool> CanSelect {
            get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.Diagram.DiagramItem.CanSelectProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // Null, true and false all reach SetValue: null as a null reference, the others as
            // boxed bools.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanSelectProperty, value); }
        }
        /// <summary>
        /// This is the markup route for CanSelectProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanSelect")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension CanSelect_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanSelectProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanSelectProperty, value); }
        }
        /// <summary>
        /// This is one of two snapping flags, kept on separate keys: this one and CanSnapToThisItem
        /// below can be set independently.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanSnapToOtherItems")]
        public System.Nullable<bool> CanSnapToOtherItems {
            get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.Diagram.DiagramItem.CanSnapToOtherItemsProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // This writes only CanSnapToOtherItemsProperty.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanSnapToOtherItemsProperty, value); }
        }
        /// <summary>
        /// This is the markup twin for CanSnapToOtherItemsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanSnapToOtherItems")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension CanSnapToOtherItems_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanSnapToOtherItemsProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanSnapToOtherItemsProperty, value); }
        }
        /// <summary>
        /// This is the companion snapping flag, nullable like its sibling. Setting it leaves
        /// CanSnapToOtherItems as it was.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanSnapToThisItem")]
        public System.Nullable<bool> CanSnapToThisItem {
            get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.Diagram.DiagramItem.CanSnapToThisItemProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // This writes only CanSnapToThisItemProperty.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CanSnapToThisItemProperty, value); }
        }
        /// <summary>
        /// This is the markup route for CanSnapToThisItemProperty.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CanSnapToThisItem")]
        public System.Windows.Markup.MarkupExtension CanSnapToThisItem_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CanSnapToThisItemProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CanSnapToThisItemProperty, value); }
        }
        /// <summary>
        /// This uses the same Alignment enum type as CollapseButtonVerticalAlignment. The two are
        /// separate keys, so horizontal and vertical placement are set independently.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CollapseButtonHorizontalAlignment")]
        [System.ComponentModel.Category("Expand & Collapse")]
        public DevExpress.Diagram.Core.Alignment CollapseButtonHorizontalAlignment {
            get { return GetValue<DevExpress.Diagram.Core.Alignment>(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonHorizontalAlignmentProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // The enum is boxed as an Alignment value and sent to the horizontal key only.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonHorizontalAlignmentProperty, value); }
        }
        /// <summary>
        /// This is the markup twin for CollapseButtonHorizontalAlignmentProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CollapseButtonHorizontalAlignment")]
        [System.ComponentModel.Category("Expand & Collapse")]
        public System.Windows.Markup.MarkupExtension CollapseButtonHorizontalAlignment_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonHorizontalAlignmentProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonHorizontalAlignmentProperty, value); }
        }
        /// <summary>
        /// Point is a struct, so assignment boxes a copy. For example, after CollapseButtonOffset =
        /// p with p = (4, -2), later changes to the local p do not alter what SetValue received.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CollapseButtonOffset")]
        [System.ComponentModel.Category("Expand & Collapse")]
        public System.Windows.Point CollapseButtonOffset {
            get { return GetValue<System.Windows.Point>(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonOffsetProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // No clamping happens here, so negative offsets such as (-3, 0) reach SetValue
            // unchanged.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonOffsetProperty, value); }
        }
        /// <summary>
        /// This is the markup route for CollapseButtonOffsetProperty.
        /// </summary>
        [System.ComponentModel.Category("Expand & Collapse")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CollapseButtonOffset")]
        public System.Windows.Markup.MarkupExtension CollapseButtonOffset_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonOffsetProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonOffsetProperty, value); }
        }
        /// <summary>
        /// This is also a Point, but on its own key, distinct from CollapseButtonOffset. Setting
        /// one leaves the other untouched through this class.
        /// </summary>
        [System.ComponentModel.Category("Expand & Collapse")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CollapseButtonPosition")]
        public System.Windows.Point CollapseButtonPosition {
            get { return GetValue<System.Windows.Point>(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonPositionProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // The boxed Point copy goes to CollapseButtonPositionProperty.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonPositionProperty, value); }
        }
        /// <summary>
        /// This is the markup twin for CollapseButtonPositionProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CollapseButtonPosition")]
        [System.ComponentModel.Category("Expand & Collapse")]
        public System.Windows.Markup.MarkupExtension CollapseButtonPosition_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonPositionProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonPositionProperty, value); }
        }
        /// <summary>
        /// This pairs with the horizontal alignment member above. It uses the same Alignment type
        /// on a different key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CollapseButtonVerticalAlignment")]
        [System.ComponentModel.Category("Expand & Collapse")]
        public DevExpress.Diagram.Core.Alignment CollapseButtonVerticalAlignment {
            get { return GetValue<DevExpress.Diagram.Core.Alignment>(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonVerticalAlignmentProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // This writes only the vertical key. The horizontal setting is unaffected.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonVerticalAlignmentProperty, value); }
        }
        /// <summary>
        /// This is the markup route for CollapseButtonVerticalAlignmentProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CollapseButtonVerticalAlignment")]
        [System.ComponentModel.Category("Expand & Collapse")]
        public System.Windows.Markup.MarkupExtension CollapseButtonVerticalAlignment_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonVerticalAlignmentProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonVerticalAlignmentProperty, value); }
        }
        /// <summary>
        /// This is an enum-typed setting in the Expand &amp; Collapse group. The getter requests
        /// exactly CollapseButtonVisibilityMode back.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CollapseButtonVisibilityMode")]
        [System.ComponentModel.Category("Expand & Collapse")]
        public DevExpress.Diagram.Core.CollapseButtonVisibilityMode CollapseButtonVisibilityMode {
            get { return GetValue<DevExpress.Diagram.Core.CollapseButtonVisibilityMode>(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonVisibilityModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // The enum value is boxed and passed on, with no validation of its range in this
            // class.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonVisibilityModeProperty, value); }
        }
        /// <summary>
        /// This is the markup twin for CollapseButtonVisibilityModeProperty.
        /// </summary>
        [System.ComponentModel.Category("Expand & Collapse")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CollapseButtonVisibilityMode")]
        public System.Windows.Markup.MarkupExtension CollapseButtonVisibilityMode_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonVisibilityModeProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CollapseButtonVisibilityModeProperty, value); }
        }
        /// <summary>
        /// This is a reference-typed collection hidden from property browsers. The getter returns
        /// whatever instance is held under the key, with no copy made in this class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "ConnectionPoints")]
        [System.ComponentModel.Browsable(false)]
        public DevExpress.Diagram.Core.DiagramPointCollection ConnectionPoints {
            get { return GetValue<DevExpress.Diagram.Core.DiagramPointCollection>(DevExpress.Xpf.Diagram.DiagramItem.ConnectionPointsProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // The caller's collection instance is handed to SetValue as-is, and null is accepted
            // by this setter.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.ConnectionPointsProperty, value); }
        }
        /// <summary>
        /// This is the hidden markup route for ConnectionPointsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "ConnectionPoints")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension ConnectionPoints_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.ConnectionPointsProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.ConnectionPointsProperty, value); }
        }
        /// <summary>
        /// This is typed as object, so GetValue&lt;System.Object&gt; imposes no type on the result.
        /// Any value, including null, passes the setter with no compile-time check.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CustomStyleId")]
        [System.ComponentModel.Browsable(false)]
        public object CustomStyleId {
            get { return GetValue<System.Object>(DevExpress.Xpf.Diagram.DiagramItem.CustomStyleIdProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // Whatever object is assigned is passed through. A value type assigned here is boxed
            // first.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.CustomStyleIdProperty, value); }
        }
        /// <summary>
        /// This is the hidden markup twin for CustomStyleIdProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "CustomStyleId")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension CustomStyleId_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.CustomStyleIdProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.CustomStyleIdProperty, value); }
        }
        /// <summary>
        /// This has the same nullable theme-color shape as BackgroundId and StrokeId, but on its
        /// own key, so each color slot is set separately.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "ForegroundId")]
        [System.ComponentModel.Browsable(false)]
        public System.Nullable<DevExpress.Diagram.Core.DiagramThemeColorId> ForegroundId {
            get { return GetValue<System.Nullable<DevExpress.Diagram.Core.DiagramThemeColorId>>(DevExpress.Xpf.Diagram.DiagramItem.ForegroundIdProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // Null arrives as a null reference, and a color id arrives as a boxed enum value.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.ForegroundIdProperty, value); }
        }
        /// <summary>
        /// This is the hidden markup route for ForegroundIdProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "ForegroundId")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension ForegroundId_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.ForegroundIdProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.ForegroundIdProperty, value); }
        }
        /// <summary>
        /// This is a plain bool in the Behavior group. It is separate from the nullable CanMove
        /// flag and cannot be null.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "MoveWithSubordinates")]
        [System.ComponentModel.Category("Behavior")]
        public bool MoveWithSubordinates {
            get { return GetValue<System.Boolean>(DevExpress.Xpf.Diagram.DiagramItem.MoveWithSubordinatesProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // This writes MoveWithSubordinatesProperty alone.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.MoveWithSubordinatesProperty, value); }
        }
        /// <summary>
        /// This is the markup twin for MoveWithSubordinatesProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "MoveWithSubordinates")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension MoveWithSubordinates_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.MoveWithSubordinatesProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.MoveWithSubordinatesProperty, value); }
        }
        /// <summary>
        /// This is a Point in the Layout group. As a struct it is boxed by copy on assignment, so a
        /// style stores a fixed coordinate pair such as (100, 50), not a live reference.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "Position")]
        public System.Windows.Point Position {
            get { return GetValue<System.Windows.Point>(DevExpress.Xpf.Diagram.DiagramItem.PositionProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // No bounds check happens here, so negative coordinates pass straight through to
            // SetValue.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.PositionProperty, value); }
        }
        /// <summary>
        /// This is the markup route for PositionProperty, used when the position should come from a
        /// binding.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "Position")]
        public System.Windows.Markup.MarkupExtension Position_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.PositionProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.PositionProperty, value); }
        }
        /// <summary>
        /// This is typed as an interface, so any implementation of ISelectionLayer, or null, can be
        /// assigned. The getter returns it typed to the interface only.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "SelectionLayer")]
        public DevExpress.Diagram.Core.ISelectionLayer SelectionLayer {
            get { return GetValue<DevExpress.Diagram.Core.ISelectionLayer>(DevExpress.Xpf.Diagram.DiagramItem.SelectionLayerProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // The implementation instance is passed by reference to SetValue.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.SelectionLayerProperty, value); }
        }
        /// <summary>
        /// This is the hidden markup twin for SelectionLayerProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "SelectionLayer")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension SelectionLayer_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.SelectionLayerProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.SelectionLayerProperty, value); }
        }
        /// <summary>
        /// It is grouped under Appearance yet hidden from property browsers by Browsable(false).
        /// Code and XAML can still set it.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "Stroke")]
        [System.ComponentModel.Category("Appearance")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Media.Brush Stroke {
            // Brush is a reference type, so the getter returns the instance held under
            // StrokeProperty rather than a value copy.
            get { return GetValue<System.Windows.Media.Brush>(DevExpress.Xpf.Diagram.DiagramItem.StrokeProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.StrokeProperty, value); }
        }
        /// <summary>
        /// This is the markup twin for StrokeProperty, carrying the same Appearance and
        /// Browsable(false) attributes as the typed member.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "Stroke")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension Stroke_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.StrokeProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.StrokeProperty, value); }
        }
        /// <summary>
        /// This is a collection of doubles for the stroke's dash pattern. For example, a collection
        /// holding 4 and 2 is passed to SetValue as that same instance.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "StrokeDashArray")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Media.DoubleCollection StrokeDashArray {
            get { return GetValue<System.Windows.Media.DoubleCollection>(DevExpress.Xpf.Diagram.DiagramItem.StrokeDashArrayProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // This class makes no copy of the collection, so the caller's instance is what
            // SetValue receives.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.StrokeDashArrayProperty, value); }
        }
        /// <summary>
        /// This is the hidden markup route for StrokeDashArrayProperty.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "StrokeDashArray")]
        public System.Windows.Markup.MarkupExtension StrokeDashArray_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.StrokeDashArrayProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.StrokeDashArrayProperty, value); }
        }
        /// <summary>
        /// This is the third nullable theme-color id, alongside BackgroundId and ForegroundId, on
        /// its own key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "StrokeId")]
        [System.ComponentModel.Browsable(false)]
        public System.Nullable<DevExpress.Diagram.Core.DiagramThemeColorId> StrokeId {
            get { return GetValue<System.Nullable<DevExpress.Diagram.Core.DiagramThemeColorId>>(DevExpress.Xpf.Diagram.DiagramItem.StrokeIdProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // Null or a boxed enum value goes to StrokeIdProperty only.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.StrokeIdProperty, value); }
        }
        /// <summary>
        /// This is the hidden markup twin for StrokeIdProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "StrokeId")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension StrokeId_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.StrokeIdProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.StrokeIdProperty, value); }
        }
        /// <summary>
        /// There is no validation here. For example, StrokeThickness = 1.5 reaches SetValue as a
        /// boxed 1.5, and 0 or a negative number would pass through just the same.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "StrokeThickness")]
        [System.ComponentModel.Category("Appearance")]
        [System.ComponentModel.Browsable(false)]
        public double StrokeThickness {
            // It is read as System.Double, matching the declared double type.
            get { return GetValue<System.Double>(DevExpress.Xpf.Diagram.DiagramItem.StrokeThicknessProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.StrokeThicknessProperty, value); }
        }
        /// <summary>
        /// This is the markup route for StrokeThicknessProperty.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "StrokeThickness")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension StrokeThickness_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.StrokeThicknessProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.StrokeThicknessProperty, value); }
        }
        /// <summary>
        /// This is a string, so null and the empty string are both assignable here. Any meaning of
        /// the text is decided outside this class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "TemplateCondition")]
        [System.ComponentModel.Browsable(false)]
        public string TemplateCondition {
            get { return GetValue<System.String>(DevExpress.Xpf.Diagram.DiagramItem.TemplateConditionProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // The string reference is passed as-is to TemplateConditionProperty.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.TemplateConditionProperty, value); }
        }
        /// <summary>
        /// This is the hidden markup twin for TemplateConditionProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "TemplateCondition")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension TemplateCondition_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.TemplateConditionProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.TemplateConditionProperty, value); }
        }
        /// <summary>
        /// This is also a string on its own key, independent of TemplateCondition. Setting one
        /// leaves the other untouched.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "TemplateName")]
        [System.ComponentModel.Browsable(false)]
        public string TemplateName {
            get { return GetValue<System.String>(DevExpress.Xpf.Diagram.DiagramItem.TemplateNameProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // The name string goes to TemplateNameProperty unchanged.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.TemplateNameProperty, value); }
        }
        /// <summary>
        /// This is the hidden markup route for TemplateNameProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "TemplateName")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension TemplateName_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.TemplateNameProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.TemplateNameProperty, value); }
        }
        /// <summary>
        /// Unlike most members here, this carries neither a Category nor a Browsable attribute. It
        /// uses the WPF TextAlignment enum directly.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "TextAlignment")]
        public System.Windows.TextAlignment TextAlignment {
            get { return GetValue<System.Windows.TextAlignment>(DevExpress.Xpf.Diagram.DiagramItem.TextAlignmentProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // The enum is boxed and written to TextAlignmentProperty.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.TextAlignmentProperty, value); }
        }
        /// <summary>
        /// This is the markup twin for TextAlignmentProperty, also without a Category attribute.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "TextAlignment")]
        public System.Windows.Markup.MarkupExtension TextAlignment_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.TextAlignmentProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.TextAlignmentProperty, value); }
        }
        /// <summary>
        /// This has no Category attribute, like TextAlignment. It holds a WPF
        /// TextDecorationCollection reference, and null is assignable.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "TextDecorations")]
        public System.Windows.TextDecorationCollection TextDecorations {
            get { return GetValue<System.Windows.TextDecorationCollection>(DevExpress.Xpf.Diagram.DiagramItem.TextDecorationsProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // The collection instance is handed to SetValue without a copy being made here.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.TextDecorationsProperty, value); }
        }
        /// <summary>
        /// This is the markup route for TextDecorationsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "TextDecorations")]
        public System.Windows.Markup.MarkupExtension TextDecorations_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.TextDecorationsProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.TextDecorationsProperty, value); }
        }
        /// <summary>
        /// Hidden from property browsers. The getter asks for exactly DiagramItemStyleId back from
        /// ThemeStyleIdProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "ThemeStyleId")]
        [System.ComponentModel.Browsable(false)]
        public DevExpress.Diagram.Core.DiagramItemStyleId ThemeStyleId {
            get { return GetValue<DevExpress.Diagram.Core.DiagramItemStyleId>(DevExpress.Xpf.Diagram.DiagramItem.ThemeStyleIdProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // The value is forwarded to ThemeStyleIdProperty with no check in this class.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.ThemeStyleIdProperty, value); }
        }
        /// <summary>
        /// This is the hidden markup twin for ThemeStyleIdProperty.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "ThemeStyleId")]
        public System.Windows.Markup.MarkupExtension ThemeStyleId_Source {
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.ThemeStyleIdProperty); }
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.ThemeStyleIdProperty, value); }
        }
        /// <summary>
        /// EditorBrowsable(Never) keeps this out of code-completion lists, but it stays public and
        /// callable. It has no Category or Browsable attribute.
        /// </summary>
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "Weight")]
        public double Weight {
            get { return GetValue<System.Double>(DevExpress.Xpf.Diagram.DiagramItem.WeightProperty, typeof(DevExpress.Xpf.Diagram.DiagramItem)); }
            // There is no range check, so any double, including 0 or a negative value, reaches
            // WeightProperty unchanged.
            set { SetValue(DevExpress.Xpf.Diagram.DiagramItem.WeightProperty, value); }
        }
        /// <summary>
        /// This is the markup twin for WeightProperty and is also hidden from code completion by
        /// EditorBrowsable(Never).
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramItem), "Weight")]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension Weight_Source {
            // This reads the source through the same GetSource_ call with only the key, as every
            // _Source getter in this class does.
            get { return GetSource_(DevExpress.Xpf.Diagram.DiagramItem.WeightProperty); }
            // This is the last pair. A new DiagramItem property would follow the same pattern: a
            // typed member and a _Source member on one shared key, in alphabetical position.
            set { SetSource(DevExpress.Xpf.Diagram.DiagramItem.WeightProperty, value); }
        }
    }
}
