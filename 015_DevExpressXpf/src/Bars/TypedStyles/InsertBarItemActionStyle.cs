/*
 * Wraps InsertBarItemAction's Item and ItemIndex dependency properties in a typed style and
 * trigger extension, with AddBarItemAction as a thin subclass. The style overrides GetTargetType.
 * Its plain wrappers read via GetValue with the owner type and write via SetValue, and its _Source
 * wrappers pass a MarkupExtension through GetSource_ and SetSource. SetBarItemActionStyle
 * elsewhere derives from this style and so reuses these wrappers.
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
    #region InsertBarItemAction

    /// <summary>
    /// Derives from BarManagerControllerActionBaseStyle, not BarItemActionBaseStyle, so it has no
    /// ItemName.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class InsertBarItemActionStyle : BarManagerControllerActionBaseStyle {
        protected override Type GetTargetType() {
            return typeof(InsertBarItemAction);
        }

        /// <summary>
        /// Wrapper for a BarItem instance stored in InsertBarItemAction.ItemProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(InsertBarItemAction), "Item")]
        public BarItem Item {
            get { return GetValue<BarItem>(InsertBarItemAction.ItemProperty, typeof(InsertBarItemAction)); }
            set { SetValue(InsertBarItemAction.ItemProperty, value); }
        }

        [DXTypedStyleDescription(typeof(InsertBarItemAction), "Item")]
        public System.Windows.Markup.MarkupExtension Item_Source {
            get {
                return GetSource_(InsertBarItemAction.ItemProperty);
            }
            set {
                SetSource(InsertBarItemAction.ItemProperty, value);
            }
        }

        /// <summary>
        /// Keyed to InsertBarItemAction.ItemIndexProperty, distinct from
        /// BarItemActionBase.ItemIndexProperty despite the shared CLR name.
        /// </summary>
        [DXTypedStyleDescription(typeof(InsertBarItemAction), "ItemIndex")]
        public int ItemIndex {
            get { return GetValue<int>(InsertBarItemAction.ItemIndexProperty, typeof(InsertBarItemAction)); }
            set { SetValue(InsertBarItemAction.ItemIndexProperty, value); }
        }

        [DXTypedStyleDescription(typeof(InsertBarItemAction), "ItemIndex")]
        public System.Windows.Markup.MarkupExtension ItemIndex_Source {
            get {
                return GetSource_(InsertBarItemAction.ItemIndexProperty);
            }
            set {
                SetSource(InsertBarItemAction.ItemIndexProperty, value);
            }
        }
    }

    /// <summary>
    /// Trigger counterpart with Item and ItemIndex over the same identifiers, without the
    /// MarkupExtension-based _Source wrappers.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class InsertBarItemActionTriggerExtension : BarManagerControllerActionBaseTriggerExtension {

        [DXTypedStyleDescription(typeof(InsertBarItemAction), "Item")]
        public BarItem Item {
            get { return GetValue<BarItem>(InsertBarItemAction.ItemProperty, typeof(InsertBarItemAction)); }
            set { SetValue(InsertBarItemAction.ItemProperty, value); }
        }

        [DXTypedStyleDescription(typeof(InsertBarItemAction), "ItemIndex")]
        public int ItemIndex {
            get { return GetValue<int>(InsertBarItemAction.ItemIndexProperty, typeof(InsertBarItemAction)); }
            set { SetValue(InsertBarItemAction.ItemIndexProperty, value); }
        }
    }
    #endregion
    #region AddBarItemAction

    /// <summary>
    /// Only the target type changes to AddBarItemAction; Item and ItemIndex come from
    /// InsertBarItemActionStyle.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class AddBarItemActionStyle : InsertBarItemActionStyle {
        protected override Type GetTargetType() {
            return typeof(AddBarItemAction);
        }
    }
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class AddBarItemActionTriggerExtension : InsertBarItemActionTriggerExtension {
        public AddBarItemActionTriggerExtension() 
        { }
    }
    #endregion
}
