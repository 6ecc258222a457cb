/*
 * Exposes four bool dependency properties of CreateStandardLayoutAction, one per dock side, as
 * typed style and trigger-extension properties. The style overrides GetTargetType to return
 * CreateStandardLayoutAction. Each flag has a plain bool wrapper, whose getter calls GetValue with
 * the identifier and owner type and whose setter calls SetValue. Each flag also has a _Source
 * wrapper that passes a MarkupExtension through GetSource_ and SetSource for the same identifier.
 * The trigger extension repeats the four bool wrappers over identical identifiers but has no
 * _Source variants.
 */
using System;
using System.Windows;
using System.Windows.TypedStyles;
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Bars.TypedStyles {
    /// <summary>
    /// Derives directly from BarManagerControllerActionBaseStyle, so it shares no wrappers with the
    /// bar or bar-item action styles.
    /// </summary>
    public class CreateStandardLayoutActionStyle : BarManagerControllerActionBaseStyle {
        protected override Type GetTargetType() {
            return typeof(CreateStandardLayoutAction);
        }

        /// <summary>
        /// Bool wrapper for the bottom dock-container flag. As a value type, the getter's
        /// GetValue&lt;bool&gt; yields a bool rather than null.
        /// </summary>
        [DXTypedStyleDescription(typeof(CreateStandardLayoutAction), "AllowBottomDockContainer")]
        public bool AllowBottomDockContainer {
            get { return GetValue<bool>(CreateStandardLayoutAction.AllowBottomDockContainerProperty, typeof(CreateStandardLayoutAction)); }
            set { SetValue(CreateStandardLayoutAction.AllowBottomDockContainerProperty, value); }
        }

        /// <summary>
        /// Gives the bottom flag through a MarkupExtension instead of a literal bool. It uses the
        /// same identifier as AllowBottomDockContainer, so both configure one property.
        /// </summary>
        [DXTypedStyleDescription(typeof(CreateStandardLayoutAction), "AllowBottomDockContainer")]
        public System.Windows.Markup.MarkupExtension AllowBottomDockContainer_Source {
            get {
                return GetSource_(CreateStandardLayoutAction.AllowBottomDockContainerProperty);
            }
            set {
                SetSource(CreateStandardLayoutAction.AllowBottomDockContainerProperty, value);
            }
        }

        /// <summary>
        /// Same pattern as the bottom flag, over AllowLeftDockContainerProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(CreateStandardLayoutAction), "AllowLeftDockContainer")]
        public bool AllowLeftDockContainer {
            get { return GetValue<bool>(CreateStandardLayoutAction.AllowLeftDockContainerProperty, typeof(CreateStandardLayoutAction)); }
            set { SetValue(CreateStandardLayoutAction.AllowLeftDockContainerProperty, value); }
        }

        [DXTypedStyleDescription(typeof(CreateStandardLayoutAction), "AllowLeftDockContainer")]
        public System.Windows.Markup.MarkupExtension AllowLeftDockContainer_Source {
            get {
                return GetSource_(CreateStandardLayoutAction.AllowLeftDockContainerProperty);
            }
            set {
                SetSource(CreateStandardLayoutAction.AllowLeftDockContainerProperty, value);
            }
        }

        /// <summary>
        /// Same pattern as the bottom flag, over AllowRightDockContainerProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(CreateStandardLayoutAction), "AllowRightDockContainer")]
        public bool AllowRightDockContainer {
            get { return GetValue<bool>(CreateStandardLayoutAction.AllowRightDockContainerProperty, typeof(CreateStandardLayoutAction)); }
            set { SetValue(CreateStandardLayoutAction.AllowRightDockContainerProperty, value); }
        }

        [DXTypedStyleDescription(typeof(CreateStandardLayoutAction), "AllowRightDockContainer")]
        public System.Windows.Markup.MarkupExtension AllowRightDockContainer_Source {
            get {
                return GetSource_(CreateStandardLayoutAction.AllowRightDockContainerProperty);
            }
            set {
                SetSource(CreateStandardLayoutAction.AllowRightDockContainerProperty, value);
            }
        }

        /// <summary>
        /// Same pattern as the bottom flag, over AllowTopDockContainerProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(CreateStandardLayoutAction), "AllowTopDockContainer")]
        public bool AllowTopDockContainer {
            get { return GetValue<bool>(CreateStandardLayoutAction.AllowTopDockContainerProperty, typeof(CreateStandardLayoutAction)); }
            set { SetValue(CreateStandardLayoutAction.AllowTopDockContainerProperty, value); }
        }

        [DXTypedStyleDescription(typeof(CreateStandardLayoutAction), "AllowTopDockContainer")]
        public System.Windows.Markup.MarkupExtension AllowTopDockContainer_Source {
            get {
                return GetSource_(CreateStandardLayoutAction.AllowTopDockContainerProperty);
            }
            set {
                SetSource(CreateStandardLayoutAction.AllowTopDockContainerProperty, value);
            }
        }
    }

    /// <summary>
    /// Trigger counterpart holding the four plain bool wrappers. They are keyed to the same
    /// CreateStandardLayoutAction identifiers the style uses.
    /// </summary>
    public class CreateStandardLayoutActionTriggerExtension : BarManagerControllerActionBaseTriggerExtension {

        /// <summary>
        /// Each of the four trigger wrappers reads through GetValue with the owner type and writes
        /// through SetValue, exactly as the style's plain wrappers do.
        /// </summary>
        [DXTypedStyleDescription(typeof(CreateStandardLayoutAction), "AllowBottomDockContainer")]
        public bool AllowBottomDockContainer {
            get { return GetValue<bool>(CreateStandardLayoutAction.AllowBottomDockContainerProperty, typeof(CreateStandardLayoutAction)); }
            set { SetValue(CreateStandardLayoutAction.AllowBottomDockContainerProperty, value); }
        }

        [DXTypedStyleDescription(typeof(CreateStandardLayoutAction), "AllowLeftDockContainer")]
        public bool AllowLeftDockContainer {
            get { return GetValue<bool>(CreateStandardLayoutAction.AllowLeftDockContainerProperty, typeof(CreateStandardLayoutAction)); }
            set { SetValue(CreateStandardLayoutAction.AllowLeftDockContainerProperty, value); }
        }

        [DXTypedStyleDescription(typeof(CreateStandardLayoutAction), "AllowRightDockContainer")]
        public bool AllowRightDockContainer {
            get { return GetValue<bool>(CreateStandardLayoutAction.AllowRightDockContainerProperty, typeof(CreateStandardLayoutAction)); }
            set { SetValue(CreateStandardLayoutAction.AllowRightDockContainerProperty, value); }
        }

        [DXTypedStyleDescription(typeof(CreateStandardLayoutAction), "AllowTopDockContainer")]
        public bool AllowTopDockContainer {
            get { return GetValue<bool>(CreateStandardLayoutAction.AllowTopDockContainerProperty, typeof(CreateStandardLayoutAction)); }
            set { SetValue(CreateStandardLayoutAction.AllowTopDockContainerProperty, value); }
        }
    }
}
