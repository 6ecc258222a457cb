/*
 * Strongly typed wrappers let bar-manager actions be configured in styles and triggers. Each Style
 * class reports the action type it targets through GetTargetType, and each property forwards its
 * getter and setter to GetValue and SetValue, keyed on the matching dependency property of that
 * action. Style classes pair each value property with a _Source property of type MarkupExtension,
 * which goes through GetSource_ and SetSource on the same dependency property, so a markup
 * extension can be given in place of a literal value. Trigger-extension classes carry only the
 * plain value properties. The class tree follows the action tree, so a subclass that only
 * overrides GetTargetType keeps all of its parent's properties and points them at a more specific
 * action.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.Bars;
using System.Windows.Markup;
namespace DevExpress.Xpf.Bars.TypedStyles {
    /// <summary>
    /// The two attributes hide this class from designer property grids and from IntelliSense, as
    /// they do for every wrapper in this file. Both of its properties forward to dependency
    /// properties reached through UpdateBarAction.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class UpdateBarActionTriggerExtension : BarActionBaseTriggerExtension {
        [DXTypedStyleDescription(typeof(UpdateBarAction), "Property")]
        public DependencyProperty Property {
            // The owner type is passed along with the dependency property, and the generic getter
            // hands back a DependencyProperty that the caller does not need to cast.
            get { return GetValue<DependencyProperty>(UpdateBarAction.PropertyProperty, typeof(UpdateBarAction)); }
            set { SetValue(UpdateBarAction.PropertyProperty, value); }
        }
        [DXTypedStyleDescription(typeof(UpdateBarAction), "Value")]
        public Object Value {
            // Value is typed Object, so this wrapper accepts anything and does not check it
            // against the type of the property chosen through Property.
            get { return GetValue<Object>(UpdateBarAction.ValueProperty, typeof(UpdateBarAction)); }
            set { SetValue(UpdateBarAction.ValueProperty, value); }
        }
    }
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class BarItemLinkActionBaseStyle : BarManagerControllerActionBaseStyle {
        /// <summary>
        /// Each derived style overrides this method, so the inherited properties are reported
        /// against a narrower action. For example, AddBarItemLinkActionStyle returns
        /// AddBarItemLinkAction and still exposes ItemLinkIndex and Target from this class.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(BarItemLinkActionBase);
        }
        [DXTypedStyleDescription(typeof(BarItemLinkActionBase), "ItemLinkIndex")]
        public int ItemLinkIndex {
            get { return GetValue<int>(BarItemLinkActionBase.ItemLinkIndexProperty, typeof(BarItemLinkActionBase)); }
            set { SetValue(BarItemLinkActionBase.ItemLinkIndexProperty, value); }
        }
        /// <summary>
        /// This property uses the same dependency property and the same description as the int
        /// ItemLinkIndex above. Assign a markup extension here when the index should not be a
        /// literal.
        /// </summary>
        [DXTypedStyleDescription(typeof(BarItemLinkActionBase), "ItemLinkIndex")]
        public MarkupExtension ItemLinkIndex_Source {
            get { return GetSource_(BarItemLinkActionBase.ItemLinkIndexProperty); }
            set { SetSource(BarItemLinkActionBase.ItemLinkIndexProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BarItemLinkActionBase), "Target")]
        public String Target {
            get { return GetValue<String>(BarItemLinkActionBase.TargetProperty, typeof(BarItemLinkActionBase)); }
            set { SetValue(BarItemLinkActionBase.TargetProperty, value); }
        }
        /// <summary>
        /// Target_Source and Target key on the same TargetProperty, so both routes set the same
        /// action property.
        /// </summary>
        [DXTypedStyleDescription(typeof(BarItemLinkActionBase), "Target")]
        public MarkupExtension Target_Source {
            get { return GetSource_(BarItemLinkActionBase.TargetProperty); }
            set { SetSource(BarItemLinkActionBase.TargetProperty, value); }
        }
    }
    /// <summary>
    /// This is the trigger counterpart of BarItemLinkActionBaseStyle. It uses the same value
    /// properties and the same dependency properties, but it has no _Source companions and no
    /// target-type override.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class BarItemLinkActionBaseTriggerExtension : BarManagerControllerActionBaseTriggerExtension {
        [DXTypedStyleDescription(typeof(BarItemLinkActionBase), "ItemLinkIndex")]
        public int ItemLinkIndex {
            get { return GetValue<int>(BarItemLinkActionBase.ItemLinkIndexProperty, typeof(BarItemLinkActionBase)); }
            set { SetValue(BarItemLinkActionBase.ItemLinkIndexProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BarItemLinkActionBase), "Target")]
        public String Target {
            get { return GetValue<String>(BarItemLinkActionBase.TargetProperty, typeof(BarItemLinkActionBase)); }
            set { SetValue(BarItemLinkActionBase.TargetProperty, value); }
        }
    }
    /// <summary>
    /// This style adds ItemLink to the inherited ItemLinkIndex and Target.
    /// AddBarItemLinkActionStyle and SetBarItemLinkActionStyle derive from it and change only the
    /// target type.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class InsertBarItemLinkActionStyle : BarItemLinkActionBaseStyle {
        protected override Type GetTargetType() {
            return typeof(InsertBarItemLinkAction);
        }
        [DXTypedStyleDescription(typeof(InsertBarItemLinkAction), "ItemLink")]
        public BarItemLinkBase ItemLink {
            // The owner type passed here is always InsertBarItemLinkAction, even when the property
            // is reached through a derived style such as SetBarItemLinkActionStyle.
            get { return GetValue<BarItemLinkBase>(InsertBarItemLinkAction.ItemLinkProperty, typeof(InsertBarItemLinkAction)); }
            set { SetValue(InsertBarItemLinkAction.ItemLinkProperty, value); }
        }
        [DXTypedStyleDescription(typeof(InsertBarItemLinkAction), "ItemLink")]
        public MarkupExtension ItemLink_Source {
            get { return GetSource_(InsertBarItemLinkAction.ItemLinkProperty); }
            set { SetSource(InsertBarItemLinkAction.ItemLinkProperty, value); }
        }
    }
    /// <summary>
    /// This trigger extension exposes ItemLink together with the ItemLinkIndex and Target it
    /// inherits, with no _Source forms.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class InsertBarItemLinkActionTriggerExtension : BarItemLinkActionBaseTriggerExtension {
        [DXTypedStyleDescription(typeof(InsertBarItemLinkAction), "ItemLink")]
        public BarItemLinkBase ItemLink {
            get { return GetValue<BarItemLinkBase>(InsertBarItemLinkAction.ItemLinkProperty, typeof(InsertBarItemLinkAction)); }
            set { SetValue(InsertBarItemLinkAction.ItemLinkProperty, value); }
        }
    }
    /// <summary>
    /// This class declares nothing new. Its override only points the inherited ItemLink,
    /// ItemLinkIndex and Target at AddBarItemLinkAction.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class AddBarItemLinkActionStyle : InsertBarItemLinkActionStyle {
        protected override Type GetTargetType() {
            return typeof(AddBarItemLinkAction);
        }
    }
    /// <summary>
    /// This class is empty, so it keeps ItemLink, ItemLinkIndex and Target from the insert trigger
    /// extension unchanged.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class AddBarItemLinkActionTriggerExtension : InsertBarItemLinkActionTriggerExtension {
    }
    /// <summary>
    /// This is the base for the remove and update link styles. It adds ItemLinkName next to the
    /// inherited index and target, but it does not add ItemLink.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class UpdateBarItemLinkActionBaseStyle : BarItemLinkActionBaseStyle {
        protected override Type GetTargetType() {
            return typeof(UpdateBarItemLinkActionBase);
        }
        [DXTypedStyleDescription(typeof(UpdateBarItemLinkActionBase), "ItemLinkName")]
        public String ItemLinkName {
            get { return GetValue<String>(UpdateBarItemLinkActionBase.ItemLinkNameProperty, typeof(UpdateBarItemLinkActionBase)); }
            set { SetValue(UpdateBarItemLinkActionBase.ItemLinkNameProperty, value); }
        }
        [DXTypedStyleDescription(typeof(UpdateBarItemLinkActionBase), "ItemLinkName")]
        public MarkupExtension ItemLinkName_Source {
            get { return GetSource_(UpdateBarItemLinkActionBase.ItemLinkNameProperty); }
            set { SetSource(UpdateBarItemLinkActionBase.ItemLinkNameProperty, value); }
        }
    }
    /// <summary>
    /// This class provides the same ItemLinkName value property as the style above, without a
    /// _Source companion.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class UpdateBarItemLinkActionBaseTriggerExtension : BarItemLinkActionBaseTriggerExtension {
        [DXTypedStyleDescription(typeof(UpdateBarItemLinkActionBase), "ItemLinkName")]
        public String ItemLinkName {
            get { return GetValue<String>(UpdateBarItemLinkActionBase.ItemLinkNameProperty, typeof(UpdateBarItemLinkActionBase)); }
            set { SetValue(UpdateBarItemLinkActionBase.ItemLinkNameProperty, value); }
        }
    }
    /// <summary>
    /// This style only retargets. RemoveBarItemLinkAction therefore gets ItemLinkName,
    /// ItemLinkIndex and Target, but not ItemLink.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class RemoveBarItemLinkActionStyle : UpdateBarItemLinkActionBaseStyle {
        protected override Type GetTargetType() {
            return typeof(RemoveBarItemLinkAction);
        }
    }
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class RemoveBarItemLinkActionTriggerExtension : UpdateBarItemLinkActionBaseTriggerExtension {
    }
    /// <summary>
    /// SetBarItemLinkActionStyle derives from the insert style, not from the update base, so it
    /// carries ItemLink rather than ItemLinkName.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class SetBarItemLinkActionStyle : InsertBarItemLinkActionStyle {
        protected override Type GetTargetType() {
            return typeof(SetBarItemLinkAction);
        }
    }
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class SetBarItemLinkActionTriggerExtension : InsertBarItemLinkActionTriggerExtension {
    }
    /// <summary>
    /// This style adds the Property and Value pair on top of the ItemLinkName, ItemLinkIndex and
    /// Target it inherits.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class UpdateBarItemLinkActionStyle : UpdateBarItemLinkActionBaseStyle {
        protected override Type GetTargetType() {
            return typeof(UpdateBarItemLinkAction);
        }
        [DXTypedStyleDescription(typeof(UpdateBarItemLinkAction), "Property")]
        public DependencyProperty Property {
            get { return GetValue<DependencyProperty>(UpdateBarItemLinkAction.PropertyProperty, typeof(UpdateBarItemLinkAction)); }
            set { SetValue(UpdateBarItemLinkAction.PropertyProperty, value); }
        }
        [DXTypedStyleDescription(typeof(UpdateBarItemLinkAction), "Property")]
        public MarkupExtension Property_Source {
            get { return GetSource_(UpdateBarItemLinkAction.PropertyProperty); }
            set { SetSource(UpdateBarItemLinkAction.PropertyProperty, value); }
        }
        [DXTypedStyleDescription(typeof(UpdateBarItemLinkAction), "Value")]
        public Object Value {
            get { return GetValue<Object>(UpdateBarItemLinkAction.ValueProperty, typeof(UpdateBarItemLinkAction)); }
            set { SetValue(UpdateBarItemLinkAction.ValueProperty, value); }
        }
        [DXTypedStyleDescription(typeof(UpdateBarItemLinkAction), "Value")]
        public MarkupExtension Value_Source {
            get { return GetSource_(UpdateBarItemLinkAction.ValueProperty); }
            set { SetSource(UpdateBarItemLinkAction.ValueProperty, value); }
        }
    }
    /// <summary>
    /// This class exposes Property and Value as plain values only. Unlike the style, it has no
    /// Property_Source or Value_Source.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class UpdateBarItemLinkActionTriggerExtension : UpdateBarItemLinkActionBaseTriggerExtension {
        [DXTypedStyleDescription(typeof(UpdateBarItemLinkAction), "Property")]
        public DependencyProperty Property {
            get { return GetValue<DependencyProperty>(UpdateBarItemLinkAction.PropertyProperty, typeof(UpdateBarItemLinkAction)); }
            set { SetValue(UpdateBarItemLinkAction.PropertyProperty, value); }
        }
        [DXTypedStyleDescription(typeof(UpdateBarItemLinkAction), "Value")]
        public Object Value {
            get { return GetValue<Object>(UpdateBarItemLinkAction.ValueProperty, typeof(UpdateBarItemLinkAction)); }
            set { SetValue(UpdateBarItemLinkAction.ValueProperty, value); }
        }
    }
    /// <summary>
    /// This style only retargets to RemoveBarItemAndLinkAction. All of its properties come from
    /// RemoveBarItemActionStyle.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class RemoveBarItemAndLinkActionStyle : RemoveBarItemActionStyle {
        protected override Type GetTargetType() {
            return typeof(RemoveBarItemAndLinkAction);
        }
    }
    /// <summary>
    /// This class is empty and inherits everything from RemoveBarItemActionTriggerExtension.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class RemoveBarItemAndLinkActionTriggerExtension : RemoveBarItemActionTriggerExtension {
    }
}
