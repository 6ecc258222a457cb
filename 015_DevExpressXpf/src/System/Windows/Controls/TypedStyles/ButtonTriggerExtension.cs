using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.ComponentModel;
using System.Windows.Markup;

namespace System.Windows.Controls.TypedStyles {
	/// <summary>
	/// A typification style for the <see cref="System.Windows.Controls.Button" /> control.
	/// </summary>
	public class ButtonTriggerExtension : System.Windows.Controls.Primitives.TypedStyles.ButtonBaseTriggerExtension {
		#region Dependency Properties

		/// <summary>
		/// Gets or sets a value that indicates whether a <see cref="System.Windows.Controls.Button"/>  is a Cancel button. A user can activate the Cancel button by pressing the ESC key. 
		/// </summary>
		[Description("Gets or sets a value that indicates whether a \"System.Windows.Controls.Button\" " +
			" is a Cancel button. A user can activate the Cancel button by pressing the ESC key. " +
			" ")]
		public bool IsCancel {
			// Trigger counterpart of ButtonStyle.IsCancel.
			get { return this.GetValue<bool>(System.Windows.Controls.Button.IsCancelProperty, typeof(System.Windows.Controls.Button)); }
			set { SetValue(System.Windows.Controls.Button.IsCancelProperty, value); }
		}

		/// <summary>
		/// Gets or sets a value that indicates whether a <see cref="System.Windows.Controls.Button"/> 
		///  is the default button. A user invokes the default button by pressing the ENTER key.   
		/// </summary>
		[Description("Gets or sets a value that indicates whether a \"System.Windows.Controls.Button\" " +
			" is the default button. A user invokes the default button by pressing the ENTER key.   ")]
		public bool IsDefault {
			get { return this.GetValue<bool>(System.Windows.Controls.Button.IsDefaultProperty, typeof(System.Windows.Controls.Button)); }
			set { SetValue(System.Windows.Controls.Button.IsDefaultProperty, value); }
		}

		/// <summary>
		/// Gets a value that indicates whether a <see cref="System.Windows.Controls.Button"/> 
		///  is the button that is activated when a user presses ENTER.   
		/// </summary>
		[Description("Gets a value that indicates whether a \"System.Windows.Controls.Button\" " +
			" is the button that is activated when a user presses ENTER.   ")]
		public bool IsDefaulted {
			// IsDefaulted is also exposed with a setter, unlike IsCancel and IsDefault in
			// ButtonStyle.
			get { return this.GetValue<bool>(System.Windows.Controls.Button.IsDefaultedProperty, typeof(System.Windows.Controls.Button)); }
			set { SetValue(System.Windows.Controls.Button.IsDefaultedProperty, value); }
		}



		#endregion
	}
}
