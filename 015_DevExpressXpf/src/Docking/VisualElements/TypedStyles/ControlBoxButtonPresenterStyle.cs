/*
 * Typed style for ControlBoxButtonPresenter, layered on psvContentPresenterStyle, whose
 * GetTargetType reports ControlBoxButtonPresenter. It adds three command members: Command,
 * CommandParameter and CommandTarget. Each member has a typed accessor over GetValue<T> and
 * SetValue, and a _Source accessor over GetSource_ and SetSource. Both accessors use the same
 * ControlBoxButtonPresenter dependency property, so a style can give either a literal value or a
 * markup extension for each member.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Markup;
	using System.Windows.Input;
	using DevExpress.Xpf.TypedStyles;
	public class ControlBoxButtonPresenterStyle : DevExpress.Xpf.Docking.VisualElements.TypedStyles.psvContentPresenterStyle {
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.VisualElements.ControlBoxButtonPresenter); }
		#region Command
        /// <summary>
        /// Command is typed ICommand, so any command implementation fits. A binding or resource
        /// lookup goes through Command_Source instead.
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
        #region Command_Source
        /// <summary>
        /// Command_Source shares CommandProperty with the typed Command accessor above.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(ControlBoxButtonPresenter), "Command"),
        ]
        public MarkupExtension Command_Source { get { return GetSource_(ControlBoxButtonPresenter.CommandProperty); } set { SetSource(ControlBoxButtonPresenter.CommandProperty, value); } }
        #endregion
		#endregion
		#region CommandParameter
        /// <summary>
        /// CommandParameter is typed object, so the setter accepts any value, including null.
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
        #region CommandParameter_Source
        [
        DXTypedStyleDescription(typeof(ControlBoxButtonPresenter), "CommandParameter"),
        ]
        public MarkupExtension CommandParameter_Source { get { return GetSource_(ControlBoxButtonPresenter.CommandParameterProperty); } set { SetSource(ControlBoxButtonPresenter.CommandParameterProperty, value); } }
        #endregion
		#endregion
		#region CommandTarget
        /// <summary>
        /// CommandTarget takes an IInputElement, the input interface that elements such as
        /// UIElement implement.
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
        #region CommandTarget_Source
        /// <summary>
        /// Last _Source accessor. Like the other two, it reads back through GetSource_ rather than
        /// GetValue.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(ControlBoxButtonPresenter), "CommandTarget"),
        ]
        public MarkupExtension CommandTarget_Source { get { return GetSource_(ControlBoxButtonPresenter.CommandTargetProperty); } set { SetSource(ControlBoxButtonPresenter.CommandTargetProperty, value); } }
        #endregion
		#endregion
	}
}
