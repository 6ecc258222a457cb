/*
 * Typed style and trigger classes for DialogButton that let markup set its dependency properties
 * through strongly typed members. Each style member comes as a pair: the value property passes the
 * matching DialogButton property field and owner type to GetValue and SetValue, and its _Source
 * twin passes a MarkupExtension to GetSource_ and SetSource for the same field. The trigger class
 * has only value members. Besides the style's seven, it adds ActualCommand, ActualContent,
 * ActualIsCancel, ActualIsDefault, CommandButtonVisibility and UICommand, and all of these except
 * CommandButtonVisibility are hidden from designers and code completion.
 */
using DevExpress.Mvvm;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Collections.Generic;
using System.Windows.Input;
using System.Collections;
using System.Windows;

namespace DevExpress.Xpf.Core.TypedStyles {
    /// <summary>
    /// Derives from the ContentControl typed style, so the inherited content-control members sit
    /// alongside the DialogButton members below.
    /// </summary>
    public class DialogButtonStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
        /// <summary>
        /// Names the control type the style is for; every member below reads and writes a property
        /// field declared on DialogButton.
        /// </summary>
        protected override Type GetTargetType() { return typeof(DialogButton); }
		/// <summary>
		/// The description attribute records the owner type and the property name as a string. In
		/// this file a value member and its _Source twin always carry the same pair.
		/// </summary>
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "Command")]
		public System.Windows.Input.ICommand Command {
			// The generic argument fixes the returned type as ICommand, and typeof(DialogButton)
			// names the owner of the property field.
			get { return this.GetValue<System.Windows.Input.ICommand>(DialogButton.CommandProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.CommandProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "Command")]
		public System.Windows.Markup.MarkupExtension Command_Source {
			get { return GetSource_(DialogButton.CommandProperty);  }
			set { SetSource(DialogButton.CommandProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "CommandButtonStyle")]
		public System.Windows.Style CommandButtonStyle {
			get { return this.GetValue<System.Windows.Style>(DialogButton.CommandButtonStyleProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.CommandButtonStyleProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "CommandButtonStyle")]
		public System.Windows.Markup.MarkupExtension CommandButtonStyle_Source {
			get { return GetSource_(DialogButton.CommandButtonStyleProperty);  }
			set { SetSource(DialogButton.CommandButtonStyleProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "CommandsSource")]
		public System.Collections.IEnumerable CommandsSource {
			get { return this.GetValue<System.Collections.IEnumerable>(DialogButton.CommandsSourceProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.CommandsSourceProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "CommandsSource")]
		public System.Windows.Markup.MarkupExtension CommandsSource_Source {
			get { return GetSource_(DialogButton.CommandsSourceProperty);  }
			set { SetSource(DialogButton.CommandsSourceProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "DialogResult")]
		public Nullable<DevExpress.Mvvm.MessageResult> DialogResult {
			get { return this.GetValue<Nullable<DevExpress.Mvvm.MessageResult>>(DialogButton.DialogResultProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.DialogResultProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "DialogResult")]
		public System.Windows.Markup.MarkupExtension DialogResult_Source {
			get { return GetSource_(DialogButton.DialogResultProperty);  }
			set { SetSource(DialogButton.DialogResultProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "DialogUICommandTag")]
		public object DialogUICommandTag {
			get { return this.GetValue<object>(DialogButton.DialogUICommandTagProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.DialogUICommandTagProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "DialogUICommandTag")]
		public System.Windows.Markup.MarkupExtension DialogUICommandTag_Source {
			get { return GetSource_(DialogButton.DialogUICommandTagProperty);  }
			set { SetSource(DialogButton.DialogUICommandTagProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "IsCancel")]
		public Nullable<bool> IsCancel {
			get { return this.GetValue<Nullable<bool>>(DialogButton.IsCancelProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.IsCancelProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "IsCancel")]
		public System.Windows.Markup.MarkupExtension IsCancel_Source {
			get { return GetSource_(DialogButton.IsCancelProperty);  }
			set { SetSource(DialogButton.IsCancelProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "IsDefault")]
		public Nullable<bool> IsDefault {
			get { return this.GetValue<Nullable<bool>>(DialogButton.IsDefaultProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.IsDefaultProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "IsDefault")]
		public System.Windows.Markup.MarkupExtension IsDefault_Source {
			get { return GetSource_(DialogButton.IsDefaultProperty);  }
			set { SetSource(DialogButton.IsDefaultProperty, value);  }
		}
	}
    /// <summary>
    /// Trigger counterpart of the style. It has the same value members with no _Source twins, plus
    /// members the style lacks.
    /// </summary>
    public class DialogButtonTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "Command")]
		public System.Windows.Input.ICommand Command {
			get { return this.GetValue<System.Windows.Input.ICommand>(DialogButton.CommandProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.CommandProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "CommandButtonStyle")]
		public System.Windows.Style CommandButtonStyle {
			get { return this.GetValue<System.Windows.Style>(DialogButton.CommandButtonStyleProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.CommandButtonStyleProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "CommandsSource")]
		public System.Collections.IEnumerable CommandsSource {
			get { return this.GetValue<System.Collections.IEnumerable>(DialogButton.CommandsSourceProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.CommandsSourceProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "DialogResult")]
		public Nullable<DevExpress.Mvvm.MessageResult> DialogResult {
			get { return this.GetValue<Nullable<DevExpress.Mvvm.MessageResult>>(DialogButton.DialogResultProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.DialogResultProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "DialogUICommandTag")]
		public object DialogUICommandTag {
			get { return this.GetValue<object>(DialogButton.DialogUICommandTagProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.DialogUICommandTagProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "IsCancel")]
		public Nullable<bool> IsCancel {
			get { return this.GetValue<Nullable<bool>>(DialogButton.IsCancelProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.IsCancelProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "IsDefault")]
		public Nullable<bool> IsDefault {
			get { return this.GetValue<Nullable<bool>>(DialogButton.IsDefaultProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.IsDefaultProperty, value);  }
		}
		/// <summary>
		/// BrowsableAttribute(false) and EditorBrowsableState.Never keep ActualCommand and the
		/// other members marked this way out of property grids and code completion; they remain
		/// settable from code.
		/// </summary>
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "ActualCommand")]
		[System.ComponentModel.BrowsableAttribute(false)]
		[System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
		public System.Windows.Input.ICommand ActualCommand {
			get { return this.GetValue<System.Windows.Input.ICommand>(DialogButton.ActualCommandProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.ActualCommandProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "ActualContent")]
		[System.ComponentModel.BrowsableAttribute(false)]
		[System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
		public object ActualContent {
			get { return this.GetValue<object>(DialogButton.ActualContentProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.ActualContentProperty, value);  }
		}
		/// <summary>
		/// ActualIsCancel and ActualIsDefault are plain bool, unlike the nullable IsCancel and
		/// IsDefault, so they cannot be set to null.
		/// </summary>
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "ActualIsCancel")]
		[System.ComponentModel.BrowsableAttribute(false)]
		[System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
		public bool ActualIsCancel {
			get { return this.GetValue<bool>(DialogButton.ActualIsCancelProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.ActualIsCancelProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "ActualIsDefault")]
		[System.ComponentModel.BrowsableAttribute(false)]
		[System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
		public bool ActualIsDefault {
			get { return this.GetValue<bool>(DialogButton.ActualIsDefaultProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.ActualIsDefaultProperty, value);  }
		}
		/// <summary>
		/// CommandButtonVisibility is the only added member left visible to designers and code
		/// completion, and the style class has no member for it.
		/// </summary>
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "CommandButtonVisibility")]
		public System.Windows.Visibility CommandButtonVisibility {
			get { return this.GetValue<System.Windows.Visibility>(DialogButton.CommandButtonVisibilityProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.CommandButtonVisibilityProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DialogButton), "UICommand")]
		[System.ComponentModel.BrowsableAttribute(false)]
		[System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
		public DevExpress.Mvvm.UICommand UICommand {
			// Typed as the MVVM UICommand class rather than ICommand, unlike Command and
			// ActualCommand.
			get { return this.GetValue<DevExpress.Mvvm.UICommand>(DialogButton.UICommandProperty, typeof(DialogButton)); }
			set { SetValue(DialogButton.UICommandProperty, value);  }
		}
	}
}
