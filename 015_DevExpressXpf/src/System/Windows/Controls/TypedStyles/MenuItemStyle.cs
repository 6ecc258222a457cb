/*
 * Provides a typed style for MenuItem on top of HeaderedItemsControlStyle. It targets MenuItem and
 * wraps the command, icon, gesture text, checking and submenu properties. Each wrapper comes as a
 * typed value, which goes through GetValue<T> and SetValue, and as a *_Source MarkupExtension,
 * which goes through GetSource_ and SetSource. Both members of a pair pass the same identifier, so
 * they address one property. UsesItemContainerTemplate is the one pair keyed by
 * LocalProperties.MenuItem_UsesItemContainerTemplate.Value instead of a MenuItem field. The
 * MenuItem routed events are forwarded to the inherited AddHandler and RemoveHandler.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;

namespace System.Windows.Controls.TypedStyles
{
	public class MenuItemStyle : HeaderedItemsControlStyle
	{
		#region =========   Overrides   =========
		/// <summary>
		/// Returns MenuItem so the inherited HeaderedItemsControl wrappers and the members below
		/// all describe a MenuItem.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(MenuItem);
		}
		#endregion

		#region ========= DP Wrappers =========
		/// <summary>
		/// In WPF, once Command is set, the MenuItem's enabled state follows the command's
		/// CanExecute, and a click runs it with CommandParameter and CommandTarget.
		/// </summary>
		[ComponentModel.Description(@"Gets or sets the command associated with the menu item.  ")]
		[ComponentModel.Category("Action")]
		public System.Windows.Input.ICommand Command
		{
			get { return GetValue<System.Windows.Input.ICommand>(MenuItem.CommandProperty, typeof(MenuItem)); }
			set { SetValue(MenuItem.CommandProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the command associated with the menu item.  ")]
		[ComponentModel.Category("Action")]
		public MarkupExtension Command_Source
		{
			get { return GetSource_(MenuItem.CommandProperty); }
			set { SetSource(MenuItem.CommandProperty, value); }
		}
		/// <summary>
		/// CommandParameter is typed object, so any value is passed on as is, with no conversion,
		/// and null is allowed.
		/// </summary>
		[ComponentModel.Category("Action")]
		[ComponentModel.Description(@"Gets or sets the parameter to pass to the ""System.Windows.Controls.MenuItem.Command""  property of a ""System.Windows.Controls.MenuItem"" .  ")]
		public object CommandParameter
		{
			get { return GetValue<object>(MenuItem.CommandParameterProperty, typeof(MenuItem)); }
			set { SetValue(MenuItem.CommandParameterProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the parameter to pass to the ""System.Windows.Controls.MenuItem.Command""  property of a ""System.Windows.Controls.MenuItem"" .  ")]
		[ComponentModel.Category("Action")]
		public MarkupExtension CommandParameter_Source
		{
			get { return GetSource_(MenuItem.CommandParameterProperty); }
			set { SetSource(MenuItem.CommandParameterProperty, value); }
		}
		/// <summary>
		/// For a routed command, WPF uses the element with keyboard focus when CommandTarget is
		/// null.
		/// </summary>
		[ComponentModel.Category("Action")]
		[ComponentModel.Description(@"Gets or sets the target element on which to raise the specified command.   ")]
		public System.Windows.IInputElement CommandTarget
		{
			get { return GetValue<System.Windows.IInputElement>(MenuItem.CommandTargetProperty, typeof(MenuItem)); }
			set { SetValue(MenuItem.CommandTargetProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the target element on which to raise the specified command.   ")]
		[ComponentModel.Category("Action")]
		public MarkupExtension CommandTarget_Source
		{
			get { return GetSource_(MenuItem.CommandTargetProperty); }
			set { SetSource(MenuItem.CommandTargetProperty, value); }
		}
		/// <summary>
		/// Icon is typed object, so it can hold an element, an image source or any other content
		/// that the MenuItem template can present.
		/// </summary>
		[ComponentModel.Category("Content")]
		[ComponentModel.Description(@"Gets or sets the icon that appears in a ""System.Windows.Controls.MenuItem"" .  ")]
		public object Icon
		{
			get { return GetValue<object>(MenuItem.IconProperty, typeof(MenuItem)); }
			set { SetValue(MenuItem.IconProperty, value); }
		}
		[ComponentModel.Category("Content")]
		[ComponentModel.Description(@"Gets or sets the icon that appears in a ""System.Windows.Controls.MenuItem"" .  ")]
		public MarkupExtension Icon_Source
		{
			get { return GetSource_(MenuItem.IconProperty); }
			set { SetSource(MenuItem.IconProperty, value); }
		}
		/// <summary>
		/// In WPF this text is display only: it shows a shortcut label next to the header but does
		/// not register any key binding.
		/// </summary>
		[ComponentModel.Description(@" Sets the text describing an input gesture that will call the command tied to the specified item.  ")]
		[ComponentModel.Category("Content")]
		public string InputGestureText
		{
			get { return GetValue<string>(MenuItem.InputGestureTextProperty, typeof(MenuItem)); }
			set { SetValue(MenuItem.InputGestureTextProperty, value); }
		}
		[ComponentModel.Category("Content")]
		[ComponentModel.Description(@" Sets the text describing an input gesture that will call the command tied to the specified item.  ")]
		public MarkupExtension InputGestureText_Source
		{
			get { return GetSource_(MenuItem.InputGestureTextProperty); }
			set { SetSource(MenuItem.InputGestureTextProperty, value); }
		}
		/// <summary>
		/// When IsCheckable is true, a click toggles IsChecked, and that toggle raises the Checked
		/// or Unchecked events declared below.
		/// </summary>
		[ComponentModel.Category("Behavior")]
		[ComponentModel.Description(@"Gets a value that indicates whether a ""System.Windows.Controls.MenuItem""  can be checked.   ")]
		public bool IsCheckable
		{
			get { return GetValue<bool>(MenuItem.IsCheckableProperty, typeof(MenuItem)); }
			set { SetValue(MenuItem.IsCheckableProperty, value); }
		}
		[ComponentModel.Description(@"Gets a value that indicates whether a ""System.Windows.Controls.MenuItem""  can be checked.   ")]
		[ComponentModel.Category("Behavior")]
		public MarkupExtension IsCheckable_Source
		{
			get { return GetSource_(MenuItem.IsCheckableProperty); }
			set { SetSource(MenuItem.IsCheckableProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a value that indicates whether the ""System.Windows.Controls.MenuItem""  is checked.  ")]
		[ComponentModel.Category("Appearance")]
		public bool IsChecked
		{
			get { return GetValue<bool>(MenuItem.IsCheckedProperty, typeof(MenuItem)); }
			set { SetValue(MenuItem.IsCheckedProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a value that indicates whether the ""System.Windows.Controls.MenuItem""  is checked.  ")]
		[ComponentModel.Category("Appearance")]
		public MarkupExtension IsChecked_Source
		{
			get { return GetSource_(MenuItem.IsCheckedProperty); }
			set { SetSource(MenuItem.IsCheckedProperty, value); }
		}
		/// <summary>
		/// Browsable(false) hides both IsSubmenuOpen members from design-time property grids,
		/// though code and XAML can still set them.
		/// </summary>
		[ComponentModel.Category("Appearance")]
		[ComponentModel.Description(@"Gets or sets a value that indicates whether the submenu of the ""System.Windows.Controls.MenuItem""  is open.  ")]
		[ComponentModel.Browsable(false)]
		public bool IsSubmenuOpen
		{
			get { return GetValue<bool>(MenuItem.IsSubmenuOpenProperty, typeof(MenuItem)); }
			set { SetValue(MenuItem.IsSubmenuOpenProperty, value); }
		}
		[ComponentModel.Browsable(false)]
		[ComponentModel.Category("Appearance")]
		[ComponentModel.Description(@"Gets or sets a value that indicates whether the submenu of the ""System.Windows.Controls.MenuItem""  is open.  ")]
		public MarkupExtension IsSubmenuOpen_Source
		{
			get { return GetSource_(MenuItem.IsSubmenuOpenProperty); }
			set { SetSource(MenuItem.IsSubmenuOpenProperty, value); }
		}
		/// <summary>
		/// StaysOpenOnClick keeps the enclosing submenu open after this item is clicked, for
		/// example so several checkable items can be toggled in a row.
		/// </summary>
		[ComponentModel.Description(@"Gets or sets a value that indicates that the submenu in which this ""System.Windows.Controls.MenuItem""  is located should not close when this item is clicked.   ")]
		[ComponentModel.Category("Behavior")]
		public bool StaysOpenOnClick
		{
			get { return GetValue<bool>(MenuItem.StaysOpenOnClickProperty, typeof(MenuItem)); }
			set { SetValue(MenuItem.StaysOpenOnClickProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a value that indicates that the submenu in which this ""System.Windows.Controls.MenuItem""  is located should not close when this item is clicked.   ")]
		[ComponentModel.Category("Behavior")]
		public MarkupExtension StaysOpenOnClick_Source
		{
			get { return GetSource_(MenuItem.StaysOpenOnClickProperty); }
			set { SetSource(MenuItem.StaysOpenOnClickProperty, value); }
		}
		/// <summary>
		/// This pair takes its key from LocalProperties.MenuItem_UsesItemContainerTemplate.Value,
		/// reading Value on every get and set. Unlike the other pairs, it has no Category or
		/// Description attributes.
		/// </summary>
		public bool UsesItemContainerTemplate {
			get { return GetValue<bool>(DevExpress.Xpf.TypedStyles.LocalProperties.MenuItem_UsesItemContainerTemplate.Value, typeof(MenuItem)); }
			set { SetValue(DevExpress.Xpf.TypedStyles.LocalProperties.MenuItem_UsesItemContainerTemplate.Value, value); }
		}
		/// <summary>
		/// Uses the same Value-derived key as UsesItemContainerTemplate, so both members address
		/// one property.
		/// </summary>
		public MarkupExtension UsesItemContainerTemplate_Source
		{
			get { return GetSource_(DevExpress.Xpf.TypedStyles.LocalProperties.MenuItem_UsesItemContainerTemplate.Value); }
			set { SetSource(DevExpress.Xpf.TypedStyles.LocalProperties.MenuItem_UsesItemContainerTemplate.Value, value); }
		}
		#endregion
		#region ========= Events =========
		#region Checked

		/// <summary>
		/// Each event forwards to AddHandler and RemoveHandler with the same MenuItem routed event
		/// field, so add and remove stay symmetric.
		/// </summary>
		[ComponentModel.Description(@"Occurs when a menu item is checked. ")]
		[ComponentModel.Category("Behavior")]
		public event RoutedEventHandler Checked
		{
			add { this.AddHandler(MenuItem.CheckedEvent, value); }
			remove { this.RemoveHandler(MenuItem.CheckedEvent, value); }
		}
		#endregion
		#region Click

		/// <summary>
		/// In WPF, Click is raised before the command runs, so a handler can observe the click even
		/// when a Command is also set.
		/// </summary>
		[ComponentModel.Category("Behavior")]
		[ComponentModel.Description(@"Occurs when a ""System.Windows.Controls.MenuItem""  is clicked. ")]
		public event RoutedEventHandler Click
		{
			add { this.AddHandler(MenuItem.ClickEvent, value); }
			remove { this.RemoveHandler(MenuItem.ClickEvent, value); }
		}
		#endregion
		#region SubmenuClosed

		[ComponentModel.Description(@"Occurs when the state of the ""System.Windows.Controls.MenuItem.IsSubmenuOpen""  property changes to false. ")]
		[ComponentModel.Category("Behavior")]
		public event RoutedEventHandler SubmenuClosed
		{
			add { this.AddHandler(MenuItem.SubmenuClosedEvent, value); }
			remove { this.RemoveHandler(MenuItem.SubmenuClosedEvent, value); }
		}
		#endregion
		#region SubmenuOpened

		[ComponentModel.Description(@"Occurs when the state of the ""System.Windows.Controls.MenuItem.IsSubmenuOpen""  property changes to true. ")]
		[ComponentModel.Category("Behavior")]
		public event RoutedEventHandler SubmenuOpened
		{
			add { this.AddHandler(MenuItem.SubmenuOpenedEvent, value); }
			remove { this.RemoveHandler(MenuItem.SubmenuOpenedEvent, value); }
		}
		#endregion
		#region Unchecked

		[ComponentModel.Category("Behavior")]
		[ComponentModel.Description(@"Occurs when a ""System.Windows.Controls.MenuItem""  is unchecked.")]
		public event RoutedEventHandler Unchecked
		{
			add { this.AddHandler(MenuItem.UncheckedEvent, value); }
			remove { this.RemoveHandler(MenuItem.UncheckedEvent, value); }
		}
		#endregion
		#endregion
	}
}
