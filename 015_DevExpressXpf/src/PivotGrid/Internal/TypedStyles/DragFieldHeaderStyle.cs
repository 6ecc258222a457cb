/*
 * Typed style and trigger classes for the pivot grid's drag headers, the field header content
 * presenter and the field header content control. Each Style class reports the element type it
 * targets through GetTargetType. It exposes one typed property per dependency property: the getter
 * calls GetValue<T> with the property key and the owner type, and the setter calls SetValue. Here
 * each `_Source` twin stores a MarkupExtension for the same key through GetSource_ and SetSource.
 * The TriggerExtension classes repeat the plain typed properties but have no `_Source` twins. The
 * drag classes inherit from field or group header classes and mostly change only the target type.
 */
namespace DevExpress.Xpf.PivotGrid.Internal.TypedStyles {
    /// <summary>
    /// Inherits from FieldHeaderStyle, so the setters declared there stay available on this style.
    /// It adds only the two DragFieldHeader properties below.
    /// </summary>
    public class DragFieldHeaderStyle : DevExpress.Xpf.PivotGrid.Internal.TypedStyles.FieldHeaderStyle {
        /// <summary>
        /// DragInnerGroupHeaderStyle overrides this again, so only direct instances of this class
        /// report DragFieldHeader.
        /// </summary>
        protected override System.Type GetTargetType () { return typeof(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader); }
        /// <summary>
        /// The getter passes DragFieldHeader as the owner type together with the property key.
        /// Subclasses that target another element still read and write this DragFieldHeader key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader), "BestFitWCorrection")]
        public int BestFitWCorrection { get { return this.GetValue<int>(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader.BestFitWCorrectionProperty, typeof(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader)); } set { SetValue(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader.BestFitWCorrectionProperty, value); } }
        /// <summary>
        /// Addresses the same BestFitWCorrectionProperty key as the int property above, but takes a
        /// markup extension, such as a binding, instead of a literal number. The attribute repeats
        /// the owner and name, which ties both members to one property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader), "BestFitWCorrection")]
        public System.Windows.Markup.MarkupExtension BestFitWCorrection_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader.BestFitWCorrectionProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader.BestFitWCorrectionProperty, value); } }
        /// <summary>
        /// A bool setter for DragFieldHeader.CanHideProperty that follows the same get and set
        /// pattern as BestFitWCorrection.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader), "CanHide")]
        public bool CanHide { get { return this.GetValue<bool>(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader.CanHideProperty, typeof(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader)); } set { SetValue(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader.CanHideProperty, value); } }
        /// <summary>
        /// The markup-extension form of CanHide, stored under the same CanHideProperty key through
        /// SetSource.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader), "CanHide")]
        public System.Windows.Markup.MarkupExtension CanHide_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader.CanHideProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader.CanHideProperty, value); } }
    }
}
namespace DevExpress.Xpf.PivotGrid.Internal.TypedStyles {
    /// <summary>
    /// Mirrors DragFieldHeaderStyle's two properties for trigger conditions. It has no `_Source`
    /// twins, so a condition here takes a literal int or bool.
    /// </summary>
    public class DragFieldHeaderTriggerExtension : DevExpress.Xpf.PivotGrid.Internal.TypedStyles.FieldHeaderTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader), "BestFitWCorrection")]
        public int BestFitWCorrection { get { return this.GetValue<int>(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader.BestFitWCorrectionProperty, typeof(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader)); } set { SetValue(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader.BestFitWCorrectionProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader), "CanHide")]
        public bool CanHide { get { return this.GetValue<bool>(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader.CanHideProperty, typeof(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader)); } set { SetValue(DevExpress.Xpf.PivotGrid.Internal.DragFieldHeader.CanHideProperty, value); } }
    }
}
namespace DevExpress.Xpf.PivotGrid.Internal.TypedStyles {
    /// <summary>
    /// Declares no properties of its own. It inherits BestFitWCorrection and CanHide from
    /// DragFieldHeaderStyle, and the FieldHeaderStyle members, but reports DragInnerGroupHeader as
    /// its target type.
    /// </summary>
    public class DragInnerGroupHeaderStyle : DevExpress.Xpf.PivotGrid.Internal.TypedStyles.DragFieldHeaderStyle {
        protected override System.Type GetTargetType () { return typeof(DevExpress.Xpf.PivotGrid.Internal.DragInnerGroupHeader); }
    }
}
namespace DevExpress.Xpf.PivotGrid.Internal.TypedStyles {
    /// <summary>
    /// An empty subclass whose trigger properties all come from DragFieldHeaderTriggerExtension and
    /// the classes above it.
    /// </summary>
    public class DragInnerGroupHeaderTriggerExtension : DevExpress.Xpf.PivotGrid.Internal.TypedStyles.DragFieldHeaderTriggerExtension {
    }
}
namespace DevExpress.Xpf.PivotGrid.Internal.TypedStyles {
    /// <summary>
    /// Adds nothing to GroupHeaderStyle except the target type, so all its setters are the group
    /// header ones.
    /// </summary>
    public class DragGroupHeaderStyle : DevExpress.Xpf.PivotGrid.Internal.TypedStyles.GroupHeaderStyle {
        protected override System.Type GetTargetType () { return typeof(DevExpress.Xpf.PivotGrid.Internal.DragGroupHeader); }
    }
}
namespace DevExpress.Xpf.PivotGrid.Internal.TypedStyles {
    /// <summary>
    /// An empty subclass whose conditions all come from GroupHeaderTriggerExtension.
    /// </summary>
    public class DragGroupHeaderTriggerExtension : DevExpress.Xpf.PivotGrid.Internal.TypedStyles.GroupHeaderTriggerExtension {
    }
}
namespace DevExpress.Xpf.PivotGrid.Internal.TypedStyles {
    /// <summary>
    /// Extends PivotContentPresenterStyle with the one Field property that
    /// FieldHeaderContentPresenter declares.
    /// </summary>
    public class FieldHeaderContentPresenterStyle : DevExpress.Xpf.PivotGrid.Internal.TypedStyles.PivotContentPresenterStyle {
        protected override System.Type GetTargetType () { return typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentPresenter); }
        /// <summary>
        /// Typed as PivotGridField, so in code a setter value must be a field object, not a field
        /// name.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentPresenter), "Field")]
        public DevExpress.Xpf.PivotGrid.PivotGridField Field { get { return this.GetValue<DevExpress.Xpf.PivotGrid.PivotGridField>(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentPresenter.FieldProperty, typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentPresenter)); } set { SetValue(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentPresenter.FieldProperty, value); } }
        /// <summary>
        /// Lets the Field setter take a markup extension, such as a binding, that yields the field
        /// object. It uses the same FieldProperty key as Field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentPresenter), "Field")]
        public System.Windows.Markup.MarkupExtension Field_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentPresenter.FieldProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentPresenter.FieldProperty, value); } }
    }
}
namespace DevExpress.Xpf.PivotGrid.Internal.TypedStyles {
    /// <summary>
    /// The trigger counterpart of the presenter style. It adds only the typed Field condition, with
    /// no `_Source` form.
    /// </summary>
    public class FieldHeaderContentPresenterTriggerExtension : DevExpress.Xpf.PivotGrid.Internal.TypedStyles.PivotContentPresenterTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentPresenter), "Field")]
        public DevExpress.Xpf.PivotGrid.PivotGridField Field { get { return this.GetValue<DevExpress.Xpf.PivotGrid.PivotGridField>(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentPresenter.FieldProperty, typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentPresenter)); } set { SetValue(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentPresenter.FieldProperty, value); } }
    }
}
namespace DevExpress.Xpf.PivotGrid.Internal.TypedStyles {
    /// <summary>
    /// Builds on the WPF ContentControl typed style rather than a pivot base, so it adds only the
    /// two FieldHeaderContentControl properties.
    /// </summary>
    public class FieldHeaderContentControlStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
        protected override System.Type GetTargetType () { return typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl); }
        /// <summary>
        /// A bool setter for IsMouseOverOverrideProperty, declared on FieldHeaderContentControl. It
        /// is a separate property from the IsMouseOver that WPF defines.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl), "IsMouseOverOverride")]
        public bool IsMouseOverOverride { get { return this.GetValue<bool>(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl.IsMouseOverOverrideProperty, typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl)); } set { SetValue(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl.IsMouseOverOverrideProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl), "IsMouseOverOverride")]
        public System.Windows.Markup.MarkupExtension IsMouseOverOverride_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl.IsMouseOverOverrideProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl.IsMouseOverOverrideProperty, value); } }
        /// <summary>
        /// A bool setter for FieldHeaderContentControl.IsPressedProperty, with the owner type
        /// passed to GetValue like the other getters.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl), "IsPressed")]
        public bool IsPressed { get { return this.GetValue<bool>(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl.IsPressedProperty, typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl)); } set { SetValue(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl.IsPressedProperty, value); } }
        /// <summary>
        /// The markup-extension form of IsPressed, stored under IsPressedProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl), "IsPressed")]
        public System.Windows.Markup.MarkupExtension IsPressed_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl.IsPressedProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl.IsPressedProperty, value); } }
    }
}
namespace DevExpress.Xpf.PivotGrid.Internal.TypedStyles {
    /// <summary>
    /// Repeats IsMouseOverOverride and IsPressed as trigger conditions, on top of the
    /// ContentControl trigger members, without `_Source` variants.
    /// </summary>
    public class FieldHeaderContentControlTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl), "IsMouseOverOverride")]
        public bool IsMouseOverOverride { get { return this.GetValue<bool>(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl.IsMouseOverOverrideProperty, typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl)); } set { SetValue(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl.IsMouseOverOverrideProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl), "IsPressed")]
        public bool IsPressed { get { return this.GetValue<bool>(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl.IsPressedProperty, typeof(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl)); } set { SetValue(DevExpress.Xpf.PivotGrid.Internal.FieldHeaderContentControl.IsPressedProperty, value); } }
    }
}
