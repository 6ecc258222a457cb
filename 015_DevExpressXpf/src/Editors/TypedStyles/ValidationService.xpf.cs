/*
 * Lets typed styles and triggers set ValidationService's IsValidationContainer flag through a
 * typed bool property. Reads and writes go to the base with
 * ValidationService.IsValidationContainerProperty, and reads also pass the owner
 * typeof(ValidationService). The style adds IsValidationContainer_Source for a MarkupExtension;
 * the trigger has only the bool.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Editors;

namespace DevExpress.Xpf.Editors.TypedStyles
{
    /// <summary>
    /// A TypedStyleBase subclass with no target-type override, holding a single value/source pair.
    /// </summary>
    public class ValidationServiceStyle : TypedStyleBase
    {
        #region Properties

        [DXTypedStyleDescription(typeof(ValidationService), "IsValidationContainer")]
        public bool IsValidationContainer
        {
            get { return GetValue<bool>(ValidationService.IsValidationContainerProperty, typeof(ValidationService)); }
            set { SetValue(ValidationService.IsValidationContainerProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ValidationService), "IsValidationContainer")]
        public MarkupExtension IsValidationContainer_Source
        {
            get { return GetSource_(ValidationService.IsValidationContainerProperty); }
            set { SetSource(ValidationService.IsValidationContainerProperty, value); }
        }


        #endregion Properties
    }

    /// <summary>
    /// Trigger form of the same flag, sharing its identifier with the style's property.
    /// </summary>
    public class ValidationServiceTriggerExtension : TypedTriggerBaseExtension
    {
        #region Properties
        [DXTypedStyleDescription(typeof(ValidationService), "IsValidationContainer")]
        public bool IsValidationContainer
        {
            get { return GetValue<bool>(ValidationService.IsValidationContainerProperty, typeof(ValidationService)); }
            set { SetValue(ValidationService.IsValidationContainerProperty, value); }
        }

        #endregion Properties
    }
}
