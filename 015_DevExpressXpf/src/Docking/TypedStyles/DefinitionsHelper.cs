/*
 * Exposes the DefinitionsHelper.Definition dependency property to typed styles and triggers as a
 * strongly typed DefinitionBase, so either a ColumnDefinition or a RowDefinition can be assigned.
 * The style side also offers Definition_Source, which takes a markup extension for the same
 * property; the trigger side has only the plain value. Unlike the other typed styles in this
 * document, the style class does not override GetTargetType.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles
{
	public class DefinitionsHelperStyle : TypedStyleBase
	{
		[DXTypedStyleDescription(typeof(DefinitionsHelper), "Definition")]
		public DefinitionBase Definition
		{
			get
			{
				return GetValue<DefinitionBase>(DefinitionsHelper.DefinitionProperty, typeof(DefinitionsHelper));
			}
			set
			{
				SetValue(DefinitionsHelper.DefinitionProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(DefinitionsHelper), "Definition")]
		public MarkupExtension Definition_Source
		{
			get
			{
				return GetSource_(DefinitionsHelper.DefinitionProperty);
			}
			set
			{
				SetSource(DefinitionsHelper.DefinitionProperty, value);
			}
		}
	}
	public class DefinitionsHelperTriggerExtension : TypedTriggerBaseExtension
	{
		[DXTypedStyleDescription(typeof(DefinitionsHelper), "Definition")]
		public DefinitionBase Definition
		{
			get
			{
				return GetValue<DefinitionBase>(DefinitionsHelper.DefinitionProperty, typeof(DefinitionsHelper));
			}
			set
			{
				SetValue(DefinitionsHelper.DefinitionProperty, value);
			}
		}
	}
}
