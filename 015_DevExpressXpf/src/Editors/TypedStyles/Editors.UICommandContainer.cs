/*
 * Typed style for UICommandContainer, derived from the DXFrameworkElement style and retargeted to
 * UICommandContainer. It wraps five dependency properties: Caption, Command, Id, IsCancel and
 * IsDefault. Each getter calls GetValue with the matching field and UICommandContainer as the
 * owner, and each setter calls SetValue. Each property also has a _Source partner that takes a
 * MarkupExtension through SetSource and GetSource_.
 */
using System;
using DevExpress.Utils.Design;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.TypedStyles;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Editors.TypedStyles {
	public class UICommandContainerStyle : DXFrameworkElementStyle {
		protected override Type GetTargetType() { return typeof(UICommandContainer); }
		/// <summary>
		/// Caption and Id are typed object, so any value passes through; Command is the only one
		/// constrained, to ICommand.
		/// </summary>
		[DXTypedStyleDescription(typeof(UICommandContainer), "Caption")]
		public object Caption { get { return GetValue<object>(UICommandContainer.CaptionProperty, typeof(UICommandContainer)); } set { SetValue(UICommandContainer.CaptionProperty, value); } }
		[DXTypedStyleDescription(typeof(UICommandContainer), "Caption")]
		public MarkupExtension Caption_Source { get { return GetSource_(UICommandContainer.CaptionProperty); } set { SetSource(UICommandContainer.CaptionProperty, value); } }
		/// <summary>
		/// Command accepts any ICommand, and its _Source partner lets a markup extension supply the
		/// command instead of an instance.
		/// </summary>
		[DXTypedStyleDescription(typeof(UICommandContainer), "Command")]
		public ICommand Command { get { return GetValue<ICommand>(UICommandContainer.CommandProperty, typeof(UICommandContainer)); } set { SetValue(UICommandContainer.CommandProperty, value); } }
		[DXTypedStyleDescription(typeof(UICommandContainer), "Command")]
		public MarkupExtension Command_Source { get { return GetSource_(UICommandContainer.CommandProperty); } set { SetSource(UICommandContainer.CommandProperty, value); } }
		[DXTypedStyleDescription(typeof(UICommandContainer), "Id")]
		public object Id { get { return GetValue<object>(UICommandContainer.IdProperty, typeof(UICommandContainer)); } set { SetValue(UICommandContainer.IdProperty, value); } }
		[DXTypedStyleDescription(typeof(UICommandContainer), "Id")]
		public MarkupExtension Id_Source { get { return GetSource_(UICommandContainer.IdProperty); } set { SetSource(UICommandContainer.IdProperty, value); } }
		/// <summary>
		/// IsCancel and IsDefault are separate bools that the wrapper sets independently. This
		/// class keeps no rule between them, so as far as it is concerned both can be true at once.
		/// </summary>
		[DXTypedStyleDescription(typeof(UICommandContainer), "IsCancel")]
		public bool IsCancel { get { return GetValue<bool>(UICommandContainer.IsCancelProperty, typeof(UICommandContainer)); } set { SetValue(UICommandContainer.IsCancelProperty, value); } }
		[DXTypedStyleDescription(typeof(UICommandContainer), "IsCancel")]
		public MarkupExtension IsCancel_Source { get { return GetSource_(UICommandContainer.IsCancelProperty); } set { SetSource(UICommandContainer.IsCancelProperty, value); } }
		[DXTypedStyleDescription(typeof(UICommandContainer), "IsDefault")]
		public bool IsDefault { get { return GetValue<bool>(UICommandContainer.IsDefaultProperty, typeof(UICommandContainer)); } set { SetValue(UICommandContainer.IsDefaultProperty, value); } }
		[DXTypedStyleDescription(typeof(UICommandContainer), "IsDefault")]
		public MarkupExtension IsDefault_Source { get { return GetSource_(UICommandContainer.IsDefaultProperty); } set { SetSource(UICommandContainer.IsDefaultProperty, value); } }
	}
}
