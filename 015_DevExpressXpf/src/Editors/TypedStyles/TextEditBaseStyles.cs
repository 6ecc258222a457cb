/*
 * Maps fourteen TextEditBase dependency properties onto typed members for styles and triggers. In
 * TextEditBaseStyle each property comes as a pair: a typed member that reads with GetValue,
 * passing the dependency property and TextEditBase as owner, and writes with SetValue; and a
 * _Source member that hands a markup extension to SetSource for the same property.
 * TextEditBaseTriggerExtension lists the same fourteen properties as typed values only. Category
 * and Browsable attributes are repeated identically across each pair and its trigger member, so a
 * property grid groups them the same way in both classes.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.Media;
using DevExpress.Utils.Design;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles{
	public class TextEditBaseStyle : BaseEditStyle {
		/// <summary>
		/// Every GetValue call below passes typeof(TextEditBase) as owner, so a derived style that
		/// overrides this method still reads these properties against TextEditBase.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(TextEditBase);
		}
		
		/// <summary>
		/// Grouped under the "Text " category with AcceptsTab, TextTrimming and TextWrapping. A
		/// property grid groups by the exact string, trailing space included, so all of these
		/// members must keep it identical to stay together.
		/// </summary>
		[Category("Text ")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.AcceptsReturn))]
		public Boolean AcceptsReturn { get { return GetValue<Boolean>(TextEditBase.AcceptsReturnProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.AcceptsReturnProperty, value); } }
		/// <summary>
		/// Shares AcceptsReturnProperty with the typed member above, so SetValue and SetSource both
		/// write against that one identifier.
		/// </summary>
		[Category("Text ")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.AcceptsReturn))]
		public MarkupExtension AcceptsReturn_Source { get { return GetSource_(TextEditBase.AcceptsReturnProperty); } set { SetSource(TextEditBase.AcceptsReturnProperty, value); } }
		/// <summary>
		/// Follows the same value-and-source pattern as AcceptsReturn and differs only in the
		/// dependency property handed to each call.
		/// </summary>
		[Category("Text ")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.AcceptsTab))]
		public Boolean AcceptsTab { get { return GetValue<Boolean>(TextEditBase.AcceptsTabProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.AcceptsTabProperty, value); } }
		/// <summary>
		/// The getter returns what GetSource_ yields for AcceptsTabProperty; that result is not
		/// derived from the typed AcceptsTab value.
		/// </summary>
		[Category("Text ")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.AcceptsTab))]
		public MarkupExtension AcceptsTab_Source { get { return GetSource_(TextEditBase.AcceptsTabProperty); } set { SetSource(TextEditBase.AcceptsTabProperty, value); } }
		/// <summary>
		/// Browsable(false) hides this template member from property grids but leaves it assignable
		/// from XAML. The same attribute is repeated on its _Source twin and on the trigger member.
		/// </summary>
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.EditNonEditableTemplate))]
		public ControlTemplate EditNonEditableTemplate { get { return GetValue<ControlTemplate>(TextEditBase.EditNonEditableTemplateProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.EditNonEditableTemplateProperty, value); } }
		/// <summary>
		/// Lets the template come from a markup extension, for example a resource lookup, instead
		/// of an inline ControlTemplate.
		/// </summary>
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.EditNonEditableTemplate))]
		public MarkupExtension EditNonEditableTemplate_Source { get { return GetSource_(TextEditBase.EditNonEditableTemplateProperty); } set { SetSource(TextEditBase.EditNonEditableTemplateProperty, value); } }
		/// <summary>
		/// Carries no Category attribute, unlike the text and behavior members, so a property grid
		/// places it in its default group.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.HorizontalScrollBarVisibility))]
		public System.Windows.Controls.ScrollBarVisibility HorizontalScrollBarVisibility { get { return GetValue<System.Windows.Controls.ScrollBarVisibility>(TextEditBase.HorizontalScrollBarVisibilityProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.HorizontalScrollBarVisibilityProperty, value); } }
		/// <summary>
		/// The vertical counterpart at the end of the class uses this same pattern with
		/// VerticalScrollBarVisibilityProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.HorizontalScrollBarVisibility))]
		public MarkupExtension HorizontalScrollBarVisibility_Source { get { return GetSource_(TextEditBase.HorizontalScrollBarVisibilityProperty); } set { SetSource(TextEditBase.HorizontalScrollBarVisibilityProperty, value); } }
		/// <summary>
		/// This member does no range check of its own, so a zero or negative length reaches
		/// SetValue unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.MaxLength))]
		public Int32 MaxLength { get { return GetValue<Int32>(TextEditBase.MaxLengthProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.MaxLengthProperty, value); } }
		/// <summary>
		/// Accepts a markup extension in place of a literal length, for example a binding that
		/// supplies the limit.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.MaxLength))]
		public MarkupExtension MaxLength_Source { get { return GetSource_(TextEditBase.MaxLengthProperty); } set { SetSource(TextEditBase.MaxLengthProperty, value); } }
		/// <summary>
		/// Typed as System.Windows.Media.Brush, which is the only reason this file imports that
		/// namespace.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.NullTextForeground))]
		public Brush NullTextForeground { get { return GetValue<Brush>(TextEditBase.NullTextForegroundProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.NullTextForegroundProperty, value); } }
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.NullTextForeground))]
		public MarkupExtension NullTextForeground_Source { get { return GetSource_(TextEditBase.NullTextForegroundProperty); } set { SetSource(TextEditBase.NullTextForegroundProperty, value); } }
		/// <summary>
		/// The member type is nullable TextWrapping, unlike the non-nullable TextWrapping member
		/// further down, so null can be assigned here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.PrintTextWrapping))]
		public System.Windows.TextWrapping? PrintTextWrapping { get { return GetValue<System.Windows.TextWrapping?>(TextEditBase.PrintTextWrappingProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.PrintTextWrappingProperty, value); } }
		/// <summary>
		/// Routes a markup extension to PrintTextWrappingProperty. The nullable type of the typed
		/// member does not constrain the extension object itself.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.PrintTextWrapping))]
		public MarkupExtension PrintTextWrapping_Source { get { return GetSource_(TextEditBase.PrintTextWrappingProperty); } set { SetSource(TextEditBase.PrintTextWrappingProperty, value); } }
		/// <summary>
		/// Shares the Behavior category with SelectAllOnMouseUp. The two are separate dependency
		/// properties, so each is set independently.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.SelectAllOnGotFocus))]
		public Boolean SelectAllOnGotFocus { get { return GetValue<Boolean>(TextEditBase.SelectAllOnGotFocusProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.SelectAllOnGotFocusProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.SelectAllOnGotFocus))]
		public MarkupExtension SelectAllOnGotFocus_Source { get { return GetSource_(TextEditBase.SelectAllOnGotFocusProperty); } set { SetSource(TextEditBase.SelectAllOnGotFocusProperty, value); } }
		/// <summary>
		/// Targets SelectAllOnMouseUpProperty, not SelectAllOnGotFocusProperty, even though the two
		/// members sit next to each other in the same category.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.SelectAllOnMouseUp))]
		public Boolean SelectAllOnMouseUp { get { return GetValue<Boolean>(TextEditBase.SelectAllOnMouseUpProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.SelectAllOnMouseUpProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.SelectAllOnMouseUp))]
		public MarkupExtension SelectAllOnMouseUp_Source { get { return GetSource_(TextEditBase.SelectAllOnMouseUpProperty); } set { SetSource(TextEditBase.SelectAllOnMouseUpProperty, value); } }
		/// <summary>
		/// Has no Category attribute, so this member falls outside both the Text and the Behavior
		/// groups.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.ShowTooltipForTrimmedText))]
		public Boolean ShowTooltipForTrimmedText { get { return GetValue<Boolean>(TextEditBase.ShowTooltipForTrimmedTextProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.ShowTooltipForTrimmedTextProperty, value); } }
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.ShowTooltipForTrimmedText))]
		public MarkupExtension ShowTooltipForTrimmedText_Source { get { return GetSource_(TextEditBase.ShowTooltipForTrimmedTextProperty); } set { SetSource(TextEditBase.ShowTooltipForTrimmedTextProperty, value); } }
		/// <summary>
		/// Text is the only member in the CommonProperties category. A null string is passed to
		/// SetValue unchanged.
		/// </summary>
		[Category("CommonProperties")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.Text))]
		public String Text { get { return GetValue<String>(TextEditBase.TextProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.TextProperty, value); } }
		/// <summary>
		/// Through SetSource, a binding can supply the text instead of a fixed string.
		/// </summary>
		[Category("CommonProperties")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.Text))]
		public MarkupExtension Text_Source { get { return GetSource_(TextEditBase.TextProperty); } set { SetSource(TextEditBase.TextProperty, value); } }
		/// <summary>
		/// TextTrimming and TextWrapping are separate properties in the same "Text " group, and
		/// each has its own value and source member.
		/// </summary>
		[Category("Text ")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.TextTrimming))]
		public System.Windows.TextTrimming TextTrimming { get { return GetValue<System.Windows.TextTrimming>(TextEditBase.TextTrimmingProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.TextTrimmingProperty, value); } }
		[Category("Text ")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.TextTrimming))]
		public MarkupExtension TextTrimming_Source { get { return GetSource_(TextEditBase.TextTrimmingProperty); } set { SetSource(TextEditBase.TextTrimmingProperty, value); } }
		/// <summary>
		/// Non-nullable TextWrapping, in contrast to PrintTextWrapping above.
		/// </summary>
		[Category("Text ")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.TextWrapping))]
		public System.Windows.TextWrapping TextWrapping { get { return GetValue<System.Windows.TextWrapping>(TextEditBase.TextWrappingProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.TextWrappingProperty, value); } }
		[Category("Text ")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.TextWrapping))]
		public MarkupExtension TextWrapping_Source { get { return GetSource_(TextEditBase.TextWrappingProperty); } set { SetSource(TextEditBase.TextWrappingProperty, value); } }
		/// <summary>
		/// Uncategorized like its horizontal counterpart, so the two scroll bar members appear
		/// together in the default group.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.VerticalScrollBarVisibility))]
		public System.Windows.Controls.ScrollBarVisibility VerticalScrollBarVisibility { get { return GetValue<System.Windows.Controls.ScrollBarVisibility>(TextEditBase.VerticalScrollBarVisibilityProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.VerticalScrollBarVisibilityProperty, value); } }
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.VerticalScrollBarVisibility))]
		public MarkupExtension VerticalScrollBarVisibility_Source { get { return GetSource_(TextEditBase.VerticalScrollBarVisibilityProperty); } set { SetSource(TextEditBase.VerticalScrollBarVisibilityProperty, value); } }
	}
	/// <summary>
	/// Mirrors the style's typed members one for one, with the same attributes. This class declares
	/// no _Source members, so each condition here is set as a typed value.
	/// </summary>
	public class TextEditBaseTriggerExtension : BaseEditTriggerExtension {
		/// <summary>
		/// Reads through the same GetValue call, with TextEditBase as owner, that the style member
		/// uses.
		/// </summary>
		[Category("Text ")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.AcceptsReturn))]
		public Boolean AcceptsReturn { get { return GetValue<Boolean>(TextEditBase.AcceptsReturnProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.AcceptsReturnProperty, value); } }
		[Category("Text ")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.AcceptsTab))]
		public Boolean AcceptsTab { get { return GetValue<Boolean>(TextEditBase.AcceptsTabProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.AcceptsTabProperty, value); } }
		/// <summary>
		/// Browsable(false) keeps the template condition out of property grids, matching the two
		/// style members.
		/// </summary>
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.EditNonEditableTemplate))]
		public ControlTemplate EditNonEditableTemplate { get { return GetValue<ControlTemplate>(TextEditBase.EditNonEditableTemplateProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.EditNonEditableTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.HorizontalScrollBarVisibility))]
		public System.Windows.Controls.ScrollBarVisibility HorizontalScrollBarVisibility { get { return GetValue<System.Windows.Controls.ScrollBarVisibility>(TextEditBase.HorizontalScrollBarVisibilityProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.HorizontalScrollBarVisibilityProperty, value); } }
		/// <summary>
		/// An Int32 condition; XAML converts the attribute text to a number before SetValue
		/// receives it.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.MaxLength))]
		public Int32 MaxLength { get { return GetValue<Int32>(TextEditBase.MaxLengthProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.MaxLengthProperty, value); } }
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.NullTextForeground))]
		public Brush NullTextForeground { get { return GetValue<Brush>(TextEditBase.NullTextForegroundProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.NullTextForegroundProperty, value); } }
		/// <summary>
		/// The nullable type allows null to be given as the PrintTextWrapping value for this
		/// trigger.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.PrintTextWrapping))]
		public System.Windows.TextWrapping? PrintTextWrapping { get { return GetValue<System.Windows.TextWrapping?>(TextEditBase.PrintTextWrappingProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.PrintTextWrappingProperty, value); } }
		/// <summary>
		/// Same Behavior category as in the style class, so both classes group this property alike.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.SelectAllOnGotFocus))]
		public Boolean SelectAllOnGotFocus { get { return GetValue<Boolean>(TextEditBase.SelectAllOnGotFocusProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.SelectAllOnGotFocusProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.SelectAllOnMouseUp))]
		public Boolean SelectAllOnMouseUp { get { return GetValue<Boolean>(TextEditBase.SelectAllOnMouseUpProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.SelectAllOnMouseUpProperty, value); } }
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.ShowTooltipForTrimmedText))]
		public Boolean ShowTooltipForTrimmedText { get { return GetValue<Boolean>(TextEditBase.ShowTooltipForTrimmedTextProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.ShowTooltipForTrimmedTextProperty, value); } }
		/// <summary>
		/// A String condition; its CommonProperties category matches the style member.
		/// </summary>
		[Category("CommonProperties")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.Text))]
		public String Text { get { return GetValue<String>(TextEditBase.TextProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.TextProperty, value); } }
		[Category("Text ")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.TextTrimming))]
		public System.Windows.TextTrimming TextTrimming { get { return GetValue<System.Windows.TextTrimming>(TextEditBase.TextTrimmingProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.TextTrimmingProperty, value); } }
		[Category("Text ")]
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.TextWrapping))]
		public System.Windows.TextWrapping TextWrapping { get { return GetValue<System.Windows.TextWrapping>(TextEditBase.TextWrappingProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.TextWrappingProperty, value); } }
		/// <summary>
		/// Last of the fourteen trigger members. Any property added to the style class needs a
		/// matching member here for the two classes to stay in step.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditBase), nameof(TextEditBase.VerticalScrollBarVisibility))]
		public System.Windows.Controls.ScrollBarVisibility VerticalScrollBarVisibility { get { return GetValue<System.Windows.Controls.ScrollBarVisibility>(TextEditBase.VerticalScrollBarVisibilityProperty, typeof(TextEditBase)); } set { SetValue(TextEditBase.VerticalScrollBarVisibilityProperty, value); } }
	}
}
