/*
 * Wraps InsertBarAction's Bar and BarIndex dependency properties in a typed style and a trigger
 * extension. It also derives thin subclasses for AddBarAction, InsertMainMenuIfNotExistAction and
 * InsertStatusBarIfNotExistAction. The subclasses only override GetTargetType or declare a
 * parameterless constructor, so every one of them exposes the same Bar and BarIndex wrappers.
 * Plain wrappers read through GetValue with the owner type and write through SetValue. The style's
 * _Source wrappers pass a MarkupExtension through GetSource_ and SetSource.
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
    #region InsertBarAction
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class InsertBarActionStyle : BarManagerControllerActionBaseStyle {
        protected override Type GetTargetType() {
            return typeof(InsertBarAction);
        }

        /// <summary>
        /// Wrapper for a Bar instance stored in InsertBarAction.BarProperty, read back with
        /// GetValue&lt;Bar&gt;.
        /// </summary>
        [DXTypedStyleDescription(typeof(InsertBarAction), "Bar")]
        public Bar Bar {
            get { return GetValue<Bar>(InsertBarAction.BarProperty, typeof(InsertBarAction)); }
            set { SetValue(InsertBarAction.BarProperty, value); }
        }


        [DXTypedStyleDescription(typeof(InsertBarAction), "Bar")]
        public System.Windows.Markup.MarkupExtension Bar_Source {
            get {
                return GetSource_(InsertBarAction.BarProperty);
            }
            set {
                SetSource(InsertBarAction.BarProperty, value);
            }
        }

        /// <summary>
        /// Keyed to InsertBarAction.BarIndexProperty, a different identifier from
        /// BarActionBase.BarIndexProperty, even though the CLR name is the same.
        /// </summary>
        [DXTypedStyleDescription(typeof(InsertBarAction), "BarIndex")]
        public int BarIndex {
            get { return GetValue<int>(InsertBarAction.BarIndexProperty, typeof(InsertBarAction)); }
            set { SetValue(InsertBarAction.BarIndexProperty, value); }
        }


        /// <summary>
        /// MarkupExtension form of BarIndex, addressing the same InsertBarAction.BarIndexProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(InsertBarAction), "BarIndex")]
        public System.Windows.Markup.MarkupExtension BarIndex_Source {
            get {
                return GetSource_(InsertBarAction.BarIndexProperty);
            }
            set {
                SetSource(InsertBarAction.BarIndexProperty, value);
            }
        }
    }


    /// <summary>
    /// Trigger counterpart with Bar and BarIndex over the same identifiers, without _Source
    /// variants.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class InsertBarActionTriggerExtension : BarManagerControllerActionBaseTriggerExtension {

        [DXTypedStyleDescription(typeof(InsertBarAction), "Bar")]
        public Bar Bar {
            get { return GetValue<Bar>(InsertBarAction.BarProperty, typeof(InsertBarAction)); }
            set { SetValue(InsertBarAction.BarProperty, value); }
        }

        [DXTypedStyleDescription(typeof(InsertBarAction), "BarIndex")]
        public int BarIndex {
            get { return GetValue<int>(InsertBarAction.BarIndexProperty, typeof(InsertBarAction)); }
            set { SetValue(InsertBarAction.BarIndexProperty, value); }
        }
    }
    /// <summary>
    /// Only changes the target type to AddBarAction; Bar and BarIndex are inherited from
    /// InsertBarActionStyle.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class AddBarActionStyle : InsertBarActionStyle {
        protected override Type GetTargetType() {
            return typeof(AddBarAction);
        }
    }

    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class AddBarActionTriggerExtension : InsertBarActionTriggerExtension {
        public AddBarActionTriggerExtension() { }
    }
    #endregion
    #region InsertMainMenuIfNotExistAction
    /// <summary>
    /// Only the target type differs from InsertBarActionStyle; the inherited Bar and BarIndex
    /// wrappers still use InsertBarAction identifiers.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class InsertMainMenuIfNotExistActionStyle : InsertBarActionStyle {
        protected override Type GetTargetType() {
            return typeof(InsertMainMenuIfNotExistAction);
        }
    }
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class InsertMainMenuIfNotExistActionTriggerExtension : InsertBarActionTriggerExtension {
        public InsertMainMenuIfNotExistActionTriggerExtension() 
        { }
    }
    #endregion
    #region InsertStatusBarIfNotExistAction
    /// <summary>
    /// Same shape as the main-menu variant, targeting InsertStatusBarIfNotExistAction.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class InsertStatusBarIfNotExistActionStyle : InsertBarActionStyle {
        protected override Type GetTargetType() {
            return typeof(InsertStatusBarIfNotExistAction);
        }
    }
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class InsertStatusBarIfNotExistActionTriggerExtension : InsertBarActionTriggerExtension {
        public InsertStatusBarIfNotExistActionTriggerExtension() 
        { }
    }
    #endregion
}
