/*
 * Defines a three-level chain of style and trigger-extension classes for BarManagerControllerBase,
 * BarManagerController and TemplatedBarManagerController. Each style overrides GetTargetType to
 * report its own target and inherits everything from its parent.
 * TemplatedBarManagerControllerStyle is the only class here that adds a wrapper: Template, reading
 * through GetValue with the owner type and writing through SetValue, plus a _Source variant
 * passing a MarkupExtension to GetSource_ and SetSource.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Bars.TypedStyles {
    #region BarManagerControllerBase
    /// <summary>
    /// Base of the controller style chain. Each derived style replaces only the returned target
    /// type.
    /// </summary>
    public class BarManagerControllerBaseStyle : FrameworkElementStyle {
        protected override Type GetTargetType() {
            return typeof(BarManagerControllerBase);
        }
    }

    public class BarManagerControllerBaseTriggerExtension : FrameworkElementTriggerExtension {
        public BarManagerControllerBaseTriggerExtension() 
        { }
    }
    #endregion
    #region BarManagerController
    public class BarManagerControllerStyle : BarManagerControllerBaseStyle {
        protected override Type GetTargetType() {
            return typeof(BarManagerController);
        }
    }

    public class BarManagerControllerTriggerExtension : BarManagerControllerBaseTriggerExtension {
        public BarManagerControllerTriggerExtension() 
        { }
    }
    #endregion
    #region TemplatedBarManagerController

    /// <summary>
    /// Adds the Template wrapper to everything inherited from BarManagerControllerStyle.
    /// </summary>
    public class TemplatedBarManagerControllerStyle : BarManagerControllerStyle {
        protected override Type GetTargetType() {
            return typeof(TemplatedBarManagerController);
        }

        /// <summary>
        /// DataTemplate wrapper over TemplatedBarManagerController.TemplateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(TemplatedBarManagerController), "Template")]
        public System.Windows.DataTemplate Template {
            get { return GetValue<System.Windows.DataTemplate>(TemplatedBarManagerController.TemplateProperty, typeof(TemplatedBarManagerController)); }
            set { SetValue(TemplatedBarManagerController.TemplateProperty, value); }
        }


        /// <summary>
        /// Supplies TemplateProperty from a MarkupExtension instead of a DataTemplate instance. It
        /// uses the same identifier as Template.
        /// </summary>
        [DXTypedStyleDescription(typeof(TemplatedBarManagerController), "Template")]
        public System.Windows.Markup.MarkupExtension Template_Source {
            get {
                return GetSource_(TemplatedBarManagerController.TemplateProperty);
            }
            set {
                SetSource(TemplatedBarManagerController.TemplateProperty, value);
            }
        }
    }

    /// <summary>
    /// Trigger counterpart with the plain Template wrapper only; there is no _Source variant on the
    /// trigger side.
    /// </summary>
    public class TemplatedBarManagerControllerTriggerExtension : BarManagerControllerTriggerExtension {

        [DXTypedStyleDescription(typeof(TemplatedBarManagerController), "Template")]
        public System.Windows.DataTemplate Template {
            get { return GetValue<System.Windows.DataTemplate>(TemplatedBarManagerController.TemplateProperty, typeof(TemplatedBarManagerController)); }
            set { SetValue(TemplatedBarManagerController.TemplateProperty, value); }
        }

    }
    #endregion
}
