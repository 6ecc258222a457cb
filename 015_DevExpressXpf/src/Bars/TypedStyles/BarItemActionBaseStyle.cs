/*
 * Wraps the dependency properties of the bar-item actions BarItemActionBase, RemoveBarItemAction,
 * UpdateBarItemAction and SetBarItemAction in typed style and trigger-extension classes. Each
 * Style class overrides GetTargetType to name its action type. Its property wrappers read through
 * GetValue with the identifier and owner type and write through SetValue. Paired _Source
 * properties route a MarkupExtension through GetSource_ and SetSource for the same identifier.
 * Trigger extensions mirror the plain wrappers without _Source variants, and subclasses inherit
 * every wrapper of their base, adding only what their action adds.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Bars.TypedStyles {
    #region BarItemActionBase

    /// <summary>
    /// Root style for item-level actions. It addresses an item either by ItemIndex or by ItemName,
    /// both keyed to BarItemActionBase identifiers.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class BarItemActionBaseStyle : BarManagerControllerActionBaseStyle {
        /// <summary>
        /// Overridden again by each derived style, so the most derived class decides the target
        /// type while the wrappers declared here are inherited.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(BarItemActionBase);
        }

        /// <summary>
        /// Typed int wrapper over BarItemActionBase.ItemIndexProperty; the getter also passes the
        /// owner type to GetValue, the setter does not.
        /// </summary>
        [DXTypedStyleDescription(typeof(BarItemActionBase), "ItemIndex")]
        public int ItemIndex {
            get { return GetValue<int>(BarItemActionBase.ItemIndexProperty, typeof(BarItemActionBase)); }
            set { SetValue(BarItemActionBase.ItemIndexProperty, value); }
        }

        /// <summary>
        /// Supplies ItemIndexProperty from a MarkupExtension instead of a literal int. It shares
        /// the identifier used by ItemIndex above.
        /// </summary>
        [DXTypedStyleDescription(typeof(BarItemActionBase), "ItemIndex")]
        public System.Windows.Markup.MarkupExtension ItemIndex_Source {
            get {
                return GetSource_(BarItemActionBase.ItemIndexProperty);
            }
            set {
                SetSource(BarItemActionBase.ItemIndexProperty, value);
            }
        }

        /// <summary>
        /// String wrapper over BarItemActionBase.ItemNameProperty, read and written the same way as
        /// ItemIndex.
        /// </summary>
        [DXTypedStyleDescription(typeof(BarItemActionBase), "ItemName")]
        public string ItemName {
            get { return GetValue<string>(BarItemActionBase.ItemNameProperty, typeof(BarItemActionBase)); }
            set { SetValue(BarItemActionBase.ItemNameProperty, value); }
        }

        [DXTypedStyleDescription(typeof(BarItemActionBase), "ItemName")]
        public System.Windows.Markup.MarkupExtension ItemName_Source {
            get {
                return GetSource_(BarItemActionBase.ItemNameProperty);
            }
            set {
                SetSource(BarItemActionBase.ItemNameProperty, value);
            }
        }
    }

    /// <summary>
    /// Trigger counterpart of BarItemActionBaseStyle: the same ItemIndex and ItemName identifiers,
    /// without the MarkupExtension-based _Source properties.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class BarItemActionBaseTriggerExtension : BarManagerControllerActionBaseTriggerExtension {

        [DXTypedStyleDescription(typeof(BarItemActionBase), "ItemIndex")]
        public int ItemIndex {
            get { return GetValue<int>(BarItemActionBase.ItemIndexProperty, typeof(BarItemActionBase)); }
            set { SetValue(BarItemActionBase.ItemIndexProperty, value); }
        }

        [DXTypedStyleDescription(typeof(BarItemActionBase), "ItemName")]
        public string ItemName {
            get { return GetValue<string>(BarItemActionBase.ItemNameProperty, typeof(BarItemActionBase)); }
            set { SetValue(BarItemActionBase.ItemNameProperty, value); }
        }
    }
    #endregion
    #region RemoveBarItemAction

    /// <summary>
    /// Targets RemoveBarItemAction and declares nothing else, so its only wrappers are the
    /// inherited ItemIndex and ItemName.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class RemoveBarItemActionStyle : BarItemActionBaseStyle {
        protected override Type GetTargetType() {
            return typeof(RemoveBarItemAction);
        }
    }
    /// <summary>
    /// Only an explicit public parameterless constructor; all wrappers come from
    /// BarItemActionBaseTriggerExtension.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class RemoveBarItemActionTriggerExtension : BarItemActionBaseTriggerExtension {
        public RemoveBarItemActionTriggerExtension() 
        { }
    }
    #endregion
    #region UpdateBarItemAction

    /// <summary>
    /// Adds Property and Value on top of the inherited ItemIndex and ItemName, both keyed to
    /// UpdateBarItemAction identifiers.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class UpdateBarItemActionStyle : BarItemActionBaseStyle {
        protected override Type GetTargetType() {
            return typeof(UpdateBarItemAction);
        }

        /// <summary>
        /// The value stored here is itself a DependencyProperty identifier, retrieved with
        /// GetValue&lt;DependencyProperty&gt;.
        /// </summary>
        [DXTypedStyleDescription(typeof(UpdateBarItemAction), "Property")]
        public System.Windows.DependencyProperty Property {
            get { return GetValue<System.Windows.DependencyProperty>(UpdateBarItemAction.PropertyProperty, typeof(UpdateBarItemAction)); }
            set { SetValue(UpdateBarItemAction.PropertyProperty, value); }
        }

        [DXTypedStyleDescription(typeof(UpdateBarItemAction), "Property")]
        public System.Windows.Markup.MarkupExtension Property_Source {
            get {
                return GetSource_(UpdateBarItemAction.PropertyProperty);
            }
            set {
                SetSource(UpdateBarItemAction.PropertyProperty, value);
            }
        }

        /// <summary>
        /// Typed as object, so this wrapper places no type constraint on what is passed to SetValue
        /// for ValueProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(UpdateBarItemAction), "Value")]
        public object Value {
            get { return GetValue<object>(UpdateBarItemAction.ValueProperty, typeof(UpdateBarItemAction)); }
            set { SetValue(UpdateBarItemAction.ValueProperty, value); }
        }

        [DXTypedStyleDescription(typeof(UpdateBarItemAction), "Value")]
        public System.Windows.Markup.MarkupExtension Value_Source {
            get {
                return GetSource_(UpdateBarItemAction.ValueProperty);
            }
            set {
                SetSource(UpdateBarItemAction.ValueProperty, value);
            }
        }
    }
    /// <summary>
    /// Trigger counterpart for UpdateBarItemAction. It repeats Property and Value over the same
    /// identifiers as the style and inherits ItemIndex and ItemName.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class UpdateBarItemActionTriggerExtension : BarItemActionBaseTriggerExtension {

        [DXTypedStyleDescription(typeof(UpdateBarItemAction), "Property")]
        public System.Windows.DependencyProperty Property {
            get { return GetValue<System.Windows.DependencyProperty>(UpdateBarItemAction.PropertyProperty, typeof(UpdateBarItemAction)); }
            set { SetValue(UpdateBarItemAction.PropertyProperty, value); }
        }

        [DXTypedStyleDescription(typeof(UpdateBarItemAction), "Value")]
        public object Value {
            get { return GetValue<object>(UpdateBarItemAction.ValueProperty, typeof(UpdateBarItemAction)); }
            set { SetValue(UpdateBarItemAction.ValueProperty, value); }
        }
    }
    #endregion
    #region SetBarItemAction
    /// <summary>
    /// Derives from InsertBarItemActionStyle instead of BarItemActionBaseStyle, so it exposes Item
    /// and ItemIndex keyed to InsertBarItemAction identifiers and has no ItemName.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class SetBarItemActionStyle : InsertBarItemActionStyle {
        protected override Type GetTargetType() {
            return typeof(SetBarItemAction);
        }
    }
    /// <summary>
    /// Inherits Item and ItemIndex from InsertBarItemActionTriggerExtension and adds only a
    /// parameterless constructor.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class SetBarItemActionTriggerExtension : InsertBarItemActionTriggerExtension {
        public SetBarItemActionTriggerExtension() 
        { }
    }
    #endregion
}
