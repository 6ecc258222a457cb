/*
 * Gives typed styles and typed triggers named, typed access to three RoutedCommandHelper values:
 * the command provider, its parameter and its target. Every accessor is a one-line forward to the
 * inherited GetValue, SetValue, GetSource_ or SetSource, keyed by the matching RoutedCommandHelper
 * property identifier. The getters also pass typeof(RoutedCommandHelper). The style class pairs
 * each value property with a _Source property, so one helper property can take either a literal
 * value or a MarkupExtension. The trigger class offers only the value properties.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.Native;

namespace DevExpress.Xpf.Core.Native.TypedStyles
{
    /// <summary>
    /// Derives directly from TypedStyleBase with no GetTargetType override, unlike the control
    /// styles elsewhere here, so the base class's answer stands.
    /// </summary>
    public class RoutedCommandHelperStyle : TypedStyleBase
    {
        #region Properties

        [DXTypedStyleDescription(typeof(RoutedCommandHelper), "Command")]
        public ICommandProvider Command
        {
            get { return GetValue<ICommandProvider>(RoutedCommandHelper.CommandProperty, typeof(RoutedCommandHelper)); }
            set { SetValue(RoutedCommandHelper.CommandProperty, value); }
        }

        /// <summary>
        /// Shares CommandProperty with Command above: one writes a concrete ICommandProvider
        /// through SetValue, the other a markup extension through SetSource, so both must keep
        /// naming the same identifier to stay two routes to one property.
        /// </summary>
        [DXTypedStyleDescription(typeof(RoutedCommandHelper), "Command")]
        public MarkupExtension Command_Source
        {
            // Reads back through GetSource_ on the same identifier that the setter passes to
            // SetSource.
            get { return GetSource_(RoutedCommandHelper.CommandProperty); }
            set { SetSource(RoutedCommandHelper.CommandProperty, value); }
        }

        [DXTypedStyleDescription(typeof(RoutedCommandHelper), "CommandParameter")]
        public object CommandParameter
        {
            get { return GetValue<object>(RoutedCommandHelper.CommandParameterProperty, typeof(RoutedCommandHelper)); }
            set { SetValue(RoutedCommandHelper.CommandParameterProperty, value); }
        }

        [DXTypedStyleDescription(typeof(RoutedCommandHelper), "CommandParameter")]
        public MarkupExtension CommandParameter_Source
        {
            get { return GetSource_(RoutedCommandHelper.CommandParameterProperty); }
            set { SetSource(RoutedCommandHelper.CommandParameterProperty, value); }
        }

        /// <summary>
        /// Typed as object, so the compiler checks nothing about what is stored; this class does no
        /// conversion before SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(RoutedCommandHelper), "CommandTarget")]
        public object CommandTarget
        {
            get { return GetValue<object>(RoutedCommandHelper.CommandTargetProperty, typeof(RoutedCommandHelper)); }
            set { SetValue(RoutedCommandHelper.CommandTargetProperty, value); }
        }

        [DXTypedStyleDescription(typeof(RoutedCommandHelper), "CommandTarget")]
        public MarkupExtension CommandTarget_Source
        {
            get { return GetSource_(RoutedCommandHelper.CommandTargetProperty); }
            set { SetSource(RoutedCommandHelper.CommandTargetProperty, value); }
        }


        #endregion Properties
    }

    /// <summary>
    /// Trigger counterpart of the style above, with the same three identifiers and owner type but
    /// no _Source variants, so values here are given directly.
    /// </summary>
    public class RoutedCommandHelperTriggerExtension : TypedTriggerBaseExtension
    {
        #region Properties
        [DXTypedStyleDescription(typeof(RoutedCommandHelper), "Command")]
        public ICommandProvider Command
        {
            get { return GetValue<ICommandProvider>(RoutedCommandHelper.CommandProperty, typeof(RoutedCommandHelper)); }
            set { SetValue(RoutedCommandHelper.CommandProperty, value); }
        }

        [DXTypedStyleDescription(typeof(RoutedCommandHelper), "CommandParameter")]
        public object CommandParameter
        {
            get { return GetValue<object>(RoutedCommandHelper.CommandParameterProperty, typeof(RoutedCommandHelper)); }
            set { SetValue(RoutedCommandHelper.CommandParameterProperty, value); }
        }

        [DXTypedStyleDescription(typeof(RoutedCommandHelper), "CommandTarget")]
        public object CommandTarget
        {
            get { return GetValue<object>(RoutedCommandHelper.CommandTargetProperty, typeof(RoutedCommandHelper)); }
            set { SetValue(RoutedCommandHelper.CommandTargetProperty, value); }
        }

        #endregion Properties
    }
}
