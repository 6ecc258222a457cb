/*
 * Trigger counterpart of ControlBoxButtonPresenterStyle, built on
 * psvContentPresenterTriggerExtension. It has the same three command members but no _Source
 * accessors. Each getter and setter forwards to GetValue<T> or SetValue, keyed by the
 * ControlBoxButtonPresenter dependency property.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Input;
	using DevExpress.Xpf.TypedStyles;
	public class ControlBoxButtonPresenterTriggerExtension : DevExpress.Xpf.Docking.VisualElements.TypedStyles.psvContentPresenterTriggerExtension {
		#region Command
        /// <summary>
        /// Uses the same CommandProperty key as the style class, so both address one presenter
        /// property.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(ControlBoxButtonPresenter), "Command"),
        ]
        public System.Windows.Input.ICommand Command {
            get {
                return GetValue<System.Windows.Input.ICommand>(ControlBoxButtonPresenter.CommandProperty, typeof(ControlBoxButtonPresenter));
            }
            set {
                SetValue(ControlBoxButtonPresenter.CommandProperty, value);
            }
        }
		#endregion
		#region CommandParameter
        /// <summary>
        /// Typed object, so any parameter value, or null, passes the setter.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(ControlBoxButtonPresenter), "CommandParameter"),
        ]
        public object CommandParameter {
            get {
                return GetValue<object>(ControlBoxButtonPresenter.CommandParameterProperty, typeof(ControlBoxButtonPresenter));
            }
            set {
                SetValue(ControlBoxButtonPresenter.CommandParameterProperty, value);
            }
        }
		#endregion
		#region CommandTarget
        /// <summary>
        /// CommandTarget accepts any IInputElement, with the same type as in the style.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(ControlBoxButtonPresenter), "CommandTarget"),
        ]
        public IInputElement CommandTarget {
            get {
                return GetValue<IInputElement>(ControlBoxButtonPresenter.CommandTargetProperty, typeof(ControlBoxButtonPresenter));
            }
            set {
                SetValue(ControlBoxButtonPresenter.CommandTargetProperty, value);
            }
        }
		#endregion
	}
}
