/*
 * Wraps the dependency properties of the bar actions BarActionBase, RemoveBarAction, SetBarAction
 * and UpdateBarAction in strongly typed style and trigger-extension classes. Each Style class
 * overrides GetTargetType to name the action type it targets. It exposes one CLR property per
 * dependency property, whose getter calls GetValue with the identifier and its owner type and
 * whose setter calls SetValue. A paired _Source property passes a MarkupExtension through
 * GetSource_ and SetSource for the same identifier. Derived styles inherit their base's wrappers
 * and replace only the target type, so each class adds just the properties its action adds.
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
    #region BarActionBase

    /// <summary>
    /// The two attributes hide the class from property grids and from IntelliSense; every class in
    /// this file carries the same pair.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class BarActionBaseStyle : BarManagerControllerActionBaseStyle {
        /// <summary>
        /// Returns BarActionBase. Each subclass below overrides this again, so the most derived
        /// override decides the target while the BarIndex and BarName wrappers are inherited
        /// unchanged.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(BarActionBase);
        }

        /// <summary>
        /// Typed wrapper for BarActionBase.BarIndexProperty. Reads also pass the owner type to
        /// GetValue; writes pass only the identifier to SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(BarActionBase), "BarIndex")]
        public int BarIndex {
            get { return GetValue<int>(BarActionBase.BarIndexProperty, typeof(BarActionBase)); }
            set { SetValue(BarActionBase.BarIndexProperty, value); }
        }

        /// <summary>
        /// Takes a MarkupExtension in place of a literal int. It addresses the same
        /// BarIndexProperty identifier as BarIndex, so the two properties configure one dependency
        /// property.
        /// </summary>
        [DXTypedStyleDescription(typeof(BarActionBase), "BarIndex")]
        public System.Windows.Markup.MarkupExtension BarIndex_Source {
            get {
                return GetSource_(BarActionBase.BarIndexProperty);
            }
            set {
                SetSource(BarActionBase.BarIndexProperty, value);
            }
        }

        [DXTypedStyleDescription(typeof(BarActionBase), "BarName")]
        public string BarName {
            get { return GetValue<string>(BarActionBase.BarNameProperty, typeof(BarActionBase)); }
            set { SetValue(BarActionBase.BarNameProperty, value); }
        }

        [DXTypedStyleDescription(typeof(BarActionBase), "BarName")]
        public System.Windows.Markup.MarkupExtension BarName_Source {
            get {
                return GetSource_(BarActionBase.BarNameProperty);
            }
            set {
                SetSource(BarActionBase.BarNameProperty, value);
            }
        }
    }
    /// <summary>
    /// Trigger counterpart of BarActionBaseStyle. It repeats the BarIndex and BarName wrappers over
    /// the same identifiers but has no _Source variants taking a MarkupExtension.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class BarActionBaseTriggerExtension : BarManagerControllerActionBaseTriggerExtension {

        [DXTypedStyleDescription(typeof(BarActionBase), "BarIndex")]
        public int BarIndex {
            get { return GetValue<int>(BarActionBase.BarIndexProperty, typeof(BarActionBase)); }
            set { SetValue(BarActionBase.BarIndexProperty, value); }
        }

        [DXTypedStyleDescription(typeof(BarActionBase), "BarName")]
        public string BarName {
            get { return GetValue<string>(BarActionBase.BarNameProperty, typeof(BarActionBase)); }
            set { SetValue(BarActionBase.BarNameProperty, value); }
        }
    }
    #endregion
    #region RemoveBarAction

    /// <summary>
    /// Targets RemoveBarAction and declares no properties of its own, so it offers only the
    /// inherited BarIndex and BarName wrappers.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class RemoveBarActionStyle : BarActionBaseStyle {
        protected override Type GetTargetType() {
            return typeof(RemoveBarAction);
        }
    }
    /// <summary>
    /// Declares only an explicit public parameterless constructor, so XAML can create it; the
    /// BarIndex and BarName wrappers come from its base.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class RemoveBarActionTriggerExtension : BarActionBaseTriggerExtension {
        public RemoveBarActionTriggerExtension() 
        { }
    }
    #endregion
    #region SetBarAction
    /// <summary>
    /// Derives from InsertBarActionStyle rather than BarActionBaseStyle, so a SetBarAction style
    /// exposes Bar and BarIndex keyed to InsertBarAction's identifiers and has no BarName.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class SetBarActionStyle : InsertBarActionStyle {
        protected override Type GetTargetType() {
            return typeof(SetBarAction);
        }
    }
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class SetBarActionTriggerExtension : InsertBarActionTriggerExtension {
        public SetBarActionTriggerExtension() 
        { }
    }
    #endregion
    #region UpdateBarAction

    /// <summary>
    /// Adds Property and Value to the inherited BarIndex and BarName, both keyed to
    /// UpdateBarAction's own identifiers rather than BarActionBase's.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class UpdateBarActionStyle : BarActionBaseStyle {
        protected override Type GetTargetType() {
            return typeof(UpdateBarAction);
        }

        /// <summary>
        /// The stored value is itself a DependencyProperty identifier, read back through
        /// GetValue&lt;DependencyProperty&gt;.
        /// </summary>
        [DXTypedStyleDescription(typeof(UpdateBarAction), "Property")]
        public System.Windows.DependencyProperty Property {
            get { return GetValue<System.Windows.DependencyProperty>(UpdateBarAction.PropertyProperty, typeof(UpdateBarAction)); }
            set { SetValue(UpdateBarAction.PropertyProperty, value); }
        }

        [DXTypedStyleDescription(typeof(UpdateBarAction), "Property")]
        public System.Windows.Markup.MarkupExtension Property_Source {
            get {
                return GetSource_(UpdateBarAction.PropertyProperty);
            }
            set {
                SetSource(UpdateBarAction.PropertyProperty, value);
            }
        }

        /// <summary>
        /// Typed as object, so the wrapper imposes no type on the value; the getter returns
        /// whatever GetValue&lt;object&gt; yields for ValueProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(UpdateBarAction), "Value")]
        public object Value {
            get { return GetValue<object>(UpdateBarAction.ValueProperty, typeof(UpdateBarAction)); }
            set { SetValue(UpdateBarAction.ValueProperty, value); }
        }

        [DXTypedStyleDescription(typeof(UpdateBarAction), "Value")]
        public System.Windows.Markup.MarkupExtension Value_Source {
            get {
                return GetSource_(UpdateBarAction.ValueProperty);
            }
            set {
                SetSource(UpdateBarAction.ValueProperty, value);
            }
        }
    }
    #endregion
}
