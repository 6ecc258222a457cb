/*
 * Declares typed style wrappers for the action types, where each style class names its target
 * through GetTargetType. CLR properties become reads and writes of that type's dependency
 * properties through GetValue and SetValue. Most style properties come in pairs: a plain typed
 * member and a _Source member that takes a MarkupExtension, both keyed on the same dependency
 * property. Each style has a matching trigger extension that keeps only the plain typed members.
 * Subclasses such as IterativeActionStyle reuse their base members and change only the target
 * type, while UpdateActionStyle adds its own properties.
 */
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Runtime.CompilerServices;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Bars.TypedStyles {
    /// <summary>
    /// Targets ActionGroup; its single property, ActionsTemplate, is inherited unchanged by
    /// IterativeActionStyle below.
    /// </summary>
    public class ActionGroupStyle : DXFrameworkContentElementStyle {
        /// <summary>
        /// Derived styles override this again, so the inherited members stay the same while the
        /// target type becomes the subclass.
        /// </summary>
        protected override Type GetTargetType() { return typeof(ActionGroup); }

        /// <summary>
        /// The getter passes typeof(ActionGroup) along with the property, so the read is tied to
        /// ActionGroup rather than to the style's current target type.
        /// </summary>
        [DXTypedStyleDescription(typeof(ActionGroup), "ActionsTemplate")]
        public DataTemplate ActionsTemplate { get { return this.GetValue<DataTemplate>(ActionGroup.ActionsTemplateProperty, typeof(ActionGroup)); } set { SetValue(ActionGroup.ActionsTemplateProperty, value); } }

        /// <summary>
        /// Writes the same dependency property as ActionsTemplate, but takes a markup extension
        /// such as a binding or resource reference instead of a literal DataTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(ActionGroup), "ActionsTemplate")]
        public MarkupExtension ActionsTemplate_Source { get { return GetSource_(ActionGroup.ActionsTemplateProperty); } set { SetSource(ActionGroup.ActionsTemplateProperty, value); } }
    }

    /// <summary>
    /// Trigger counterpart of ActionGroupStyle: ActionsTemplate appears here only as a plain
    /// DataTemplate, with no _Source member.
    /// </summary>
    public class ActionGroupTriggerExtension : DXFrameworkContentElementTriggerExtension {
        [DXTypedStyleDescription(typeof(ActionGroup), "ActionsTemplate")]
        public DataTemplate ActionsTemplate { get { return this.GetValue<DataTemplate>(ActionGroup.ActionsTemplateProperty, typeof(ActionGroup)); } set { SetValue(ActionGroup.ActionsTemplateProperty, value); } }
    }

    /// <summary>
    /// Returns IterativeAction as the target; ActionsTemplate and its _Source twin come from
    /// ActionGroupStyle without change.
    /// </summary>
    public class IterativeActionStyle : ActionGroupStyle {
        protected override Type GetTargetType() { return typeof(IterativeAction); }
    }

    /// <summary>
    /// Adds nothing of its own; its ActionsTemplate member is inherited from
    /// ActionGroupTriggerExtension.
    /// </summary>
    public class IterativeActionTriggerExtension : ActionGroupTriggerExtension { }

    /// <summary>
    /// Shared base of UpdateActionStyle and CollectionActionStyle; it adds no properties, only the
    /// BarManagerControllerActionBase target type.
    /// </summary>
    public class BarManagerControllerActionBaseStyle : DXFrameworkContentElementStyle {
        protected override Type GetTargetType() { return typeof(BarManagerControllerActionBase); }
    }

    /// <summary>
    /// Empty base that the update and collection trigger extensions derive from.
    /// </summary>
    public class BarManagerControllerActionBaseTriggerExtension : DXFrameworkContentElementTriggerExtension { }

    public class UpdateActionStyle : BarManagerControllerActionBaseStyle {
        protected override Type GetTargetType() { return typeof(UpdateAction); }

        /// <summary>
        /// Element and ElementName are two separate dependency properties, and so are Property and
        /// PropertyName. Each setter writes only its own key, so setting one member of a pair
        /// leaves the other as it was.
        /// </summary>
        [DXTypedStyleDescription(typeof(UpdateAction), "Element")]
        public object Element { get { return this.GetValue<object>(UpdateAction.ElementProperty, typeof(UpdateAction)); } set { SetValue(UpdateAction.ElementProperty, value); } }

        [DXTypedStyleDescription(typeof(UpdateAction), "Element")]
        public MarkupExtension Element_Source { get { return GetSource_(UpdateAction.ElementProperty); } set { SetSource(UpdateAction.ElementProperty, value); } }

        [DXTypedStyleDescription(typeof(UpdateAction), "ElementName")]
        public string ElementName { get { return this.GetValue<string>(UpdateAction.ElementNameProperty, typeof(UpdateAction)); } set { SetValue(UpdateAction.ElementNameProperty, value); } }

        [DXTypedStyleDescription(typeof(UpdateAction), "ElementName")]
        public MarkupExtension ElementName_Source { get { return GetSource_(UpdateAction.ElementNameProperty); } set { SetSource(UpdateAction.ElementNameProperty, value); } }

        /// <summary>
        /// The value stored is itself a DependencyProperty identifier, not the value of some
        /// property, so markup has to supply a property reference here.
        /// </summary>
        [DXTypedStyleDescription(typeof(UpdateAction), "Property")]
        public DependencyProperty Property { get { return this.GetValue<DependencyProperty>(UpdateAction.PropertyProperty, typeof(UpdateAction)); } set { SetValue(UpdateAction.PropertyProperty, value); } }

        [DXTypedStyleDescription(typeof(UpdateAction), "Property")]
        public MarkupExtension Property_Source { get { return GetSource_(UpdateAction.PropertyProperty); } set { SetSource(UpdateAction.PropertyProperty, value); } }

        [DXTypedStyleDescription(typeof(UpdateAction), "PropertyName")]
        public string PropertyName { get { return this.GetValue<string>(UpdateAction.PropertyNameProperty, typeof(UpdateAction)); } set { SetValue(UpdateAction.PropertyNameProperty, value); } }

        [DXTypedStyleDescription(typeof(UpdateAction), "PropertyName")]
        public MarkupExtension PropertyName_Source { get { return GetSource_(UpdateAction.PropertyNameProperty); } set { SetSource(UpdateAction.PropertyNameProperty, value); } }

        /// <summary>
        /// Typed as object, so this wrapper does no conversion and passes whatever is assigned
        /// straight to SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(UpdateAction), "Value")]
        public object Value { get { return this.GetValue<object>(UpdateAction.ValueProperty, typeof(UpdateAction)); } set { SetValue(UpdateAction.ValueProperty, value); } }

        [DXTypedStyleDescription(typeof(UpdateAction), "Value")]
        public MarkupExtension Value_Source { get { return GetSource_(UpdateAction.ValueProperty); } set { SetSource(UpdateAction.ValueProperty, value); } }
    }

    /// <summary>
    /// Mirrors the five UpdateActionStyle properties as plain values, without _Source variants.
    /// </summary>
    public class UpdateActionTriggerExtension : BarManagerControllerActionBaseTriggerExtension {
        [DXTypedStyleDescription(typeof(UpdateAction), "Element")]
        public object Element { get { return this.GetValue<object>(UpdateAction.ElementProperty, typeof(UpdateAction)); } set { SetValue(UpdateAction.ElementProperty, value); } }

        [DXTypedStyleDescription(typeof(UpdateAction), "ElementName")]
        public string ElementName { get { return this.GetValue<string>(UpdateAction.ElementNameProperty, typeof(UpdateAction)); } set { SetValue(UpdateAction.ElementNameProperty, value); } }

        [DXTypedStyleDescription(typeof(UpdateAction), "Property")]
        public DependencyProperty Property { get { return this.GetValue<DependencyProperty>(UpdateAction.PropertyProperty, typeof(UpdateAction)); } set { SetValue(UpdateAction.PropertyProperty, value); } }

        [DXTypedStyleDescription(typeof(UpdateAction), "PropertyName")]
        public string PropertyName { get { return this.GetValue<string>(UpdateAction.PropertyNameProperty, typeof(UpdateAction)); } set { SetValue(UpdateAction.PropertyNameProperty, value); } }

        [DXTypedStyleDescription(typeof(UpdateAction), "Value")]
        public object Value { get { return this.GetValue<object>(UpdateAction.ValueProperty, typeof(UpdateAction)); } set { SetValue(UpdateAction.ValueProperty, value); } }
    }
}
