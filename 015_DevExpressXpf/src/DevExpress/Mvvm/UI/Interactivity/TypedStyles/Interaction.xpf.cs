/*
 * Lets typed styles and triggers set Interaction's BehaviorsTemplate, a DataTemplate, through a
 * named, typed property. Getters and setters forward to the base with
 * Interaction.BehaviorsTemplateProperty. The style also exposes BehaviorsTemplate_Source for
 * supplying the template through a MarkupExtension.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Mvvm.UI.Interactivity;

namespace DevExpress.Mvvm.UI.Interactivity.TypedStyles
{
    /// <summary>
    /// A plain TypedStyleBase subclass with no GetTargetType override; Interaction reaches the base
    /// only as the owner type passed to GetValue.
    /// </summary>
    public class InteractionStyle : TypedStyleBase
    {
        #region Properties

        [DXTypedStyleDescription(typeof(Interaction), "BehaviorsTemplate")]
        public DataTemplate BehaviorsTemplate
        {
            get { return GetValue<DataTemplate>(Interaction.BehaviorsTemplateProperty, typeof(Interaction)); }
            set { SetValue(Interaction.BehaviorsTemplateProperty, value); }
        }

        [DXTypedStyleDescription(typeof(Interaction), "BehaviorsTemplate")]
        public MarkupExtension BehaviorsTemplate_Source
        {
            get { return GetSource_(Interaction.BehaviorsTemplateProperty); }
            set { SetSource(Interaction.BehaviorsTemplateProperty, value); }
        }


        #endregion Properties
    }

    public class InteractionTriggerExtension : TypedTriggerBaseExtension
    {
        #region Properties
        [DXTypedStyleDescription(typeof(Interaction), "BehaviorsTemplate")]
        public DataTemplate BehaviorsTemplate
        {
            get { return GetValue<DataTemplate>(Interaction.BehaviorsTemplateProperty, typeof(Interaction)); }
            set { SetValue(Interaction.BehaviorsTemplateProperty, value); }
        }

        #endregion Properties
    }
}
