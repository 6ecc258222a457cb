using System;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.ComponentModel;
using System.Windows.Automation;
using System.Windows.Markup;

namespace System.Windows.Controls.TypedStyles {
	/// <summary>
	/// A typification style for the <see cref="System.Windows.Controls.Button" /> control.
	/// </summary>
	public class ButtonStyle : System.Windows.Controls.Primitives.TypedStyles.ButtonBaseStyle { 
		/// <summary>
		/// Gets the type to which the style is targeted.
		/// </summary>
		/// <returns>The type of the type to which the style is targeted.</returns>
		protected override Type GetTargetType() { return typeof(System.Windows.Controls.Button); }

		#region Dependency Properties

		/// <summary>
		/// Gets or sets a value that indicates whether a <see cref="System.Windows.Controls.Button"/>  is a Cancel button. A user can activate the Cancel button by pressing the ESC key. 
		/// </summary>
		[Description("Gets or sets a value that indicates whether a \"System.Windows.Controls.Button\" " +
			" is a Cancel button. A user can activate the Cancel button by pressing the ESC key. " +
			" ")]
		public bool IsCancel {
			// IsCancel and IsDefault are independent flags; this class does not stop both being
			// true.
			get { return this.GetValue<bool>(System.Windows.Controls.Button.IsCancelProperty, typeof(System.Windows.Controls.Button)); }
			set { SetValue(System.Windows.Controls.Button.IsCancelProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "IsCancel".
		/// </summary>
		/// <value>The source of the "IsCancel".</value>
		[Description("Gets or sets a value that indicates whether a \"System.Windows.Controls.Button\" " +
			" is a Cancel button. A user can activate the Cancel button by pressing the ESC key. " +
			" ")]
		public System.Windows.Markup.MarkupExtension IsCancel_Source {
			// Source form of IsCancel, keyed on the same Button property.
			get { return GetSource_(System.Windows.Controls.Button.IsCancelProperty); }
			set { SetSource(System.Windows.Controls.Button.IsCancelProperty, value); }
		}

		/// <summary>
		/// Gets or sets a value that indicates whether a <see cref="System.Windows.Controls.Button"/> 
		///  is the default button. A user invokes the default button by pressing the ENTER key.   
		/// </summary>
		[Description("Gets or sets a value that indicates whether a \"System.Windows.Controls.Button\" " +
			" is the default button. A user invokes the default button by pressing the ENTER key.   ")]
		public bool IsDefault {
			// The value is passed through as given; no check against IsCancel happens here.
			get { return this.GetValue<bool>(System.Windows.Controls.Button.IsDefaultProperty, typeof(System.Windows.Controls.Button)); }
			set { SetValue(System.Windows.Controls.Button.IsDefaultProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "IsDefault".
		/// </summary>
		/// <value>The source of the "IsDefault".</value>
		[Description("Gets or sets a value that indicates whether a \"System.Windows.Controls.Button\" " +
			" is the default button. A user invokes the default button by pressing the ENTER key.   ")]
		public System.Windows.Markup.MarkupExtension IsDefault_Source {
			// Source form of IsDefault, keyed on the same Button property.
			get { return GetSource_(System.Windows.Controls.Button.IsDefaultProperty); }
			set { SetSource(System.Windows.Controls.Button.IsDefaultProperty, value); }
		}



		#endregion
	}
}
