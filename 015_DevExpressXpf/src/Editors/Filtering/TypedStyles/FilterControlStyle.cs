/*
 * Gives FilterControl a strongly typed style class. Each of its thirteen options is a CLR property
 * whose getter and setter forward to base storage members, keyed by the matching dependency
 * property field declared on FilterControl. Every option also has a _Source companion that stores
 * a MarkupExtension for the same key through GetSource_ and SetSource. This lets one option take
 * either a literal value or a markup expression. The single event forwards handler registration to
 * the base with FilterControl's event key. The class declares no fields, so all reads and writes
 * go through base members.
 */
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
	#region Filtering
	using FilterControl=DevExpress.Xpf.Editors.Filtering.FilterControl;
	/// <summary>
	/// Built on ControlStyle, which supplies the GetValue, SetValue, GetSource_, SetSource,
	/// AddHandler and RemoveHandler calls that every accessor below depends on.
	/// </summary>
	public class FilterControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Returns FilterControl, the same type every getter below passes as owner type; keep the
		/// two in step if the target control changes.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Editors.Filtering.FilterControl); }
		#region AllowedGroupFilters
		/// <summary>
		/// The description attribute repeats the property name as a string, which nothing ties to
		/// the member name, so a rename must update it by hand. The Category attribute groups the
		/// member under Options Filter in a property browser.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "AllowedGroupFilters")]
		[System.ComponentModel.Category("Options Filter")]
		public DevExpress.Xpf.Editors.Filtering.AllowedGroupFilters AllowedGroupFilters {
			// Reads the value by handing the base GetValue both FilterControl's
			// AllowedGroupFiltersProperty field and FilterControl as owner type, and returns it
			// typed as the enum.
			get { return this.GetValue<DevExpress.Xpf.Editors.Filtering.AllowedGroupFilters>(DevExpress.Xpf.Editors.Filtering.FilterControl.AllowedGroupFiltersProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterControl)); }
			// Uses the same dependency property field as the getter, so both accessors address one
			// property.
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.AllowedGroupFiltersProperty, value); }
		}
		/// <summary>
		/// Companion of AllowedGroupFilters with the same attributes. It takes a MarkupExtension,
		/// for example a binding or a resource reference, instead of a literal enum value.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "AllowedGroupFilters")]
		[System.ComponentModel.Category("Options Filter")]
		public System.Windows.Markup.MarkupExtension AllowedGroupFilters_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterControl.AllowedGroupFiltersProperty); }
			// Both this accessor and the value accessor key on AllowedGroupFiltersProperty. When
			// copying this pattern for a new option, the field must be the same in all four calls,
			// or the source and the value would target different properties.
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterControl.AllowedGroupFiltersProperty, value); } }
		#endregion
		#region BooleanValueTemplate
		/// <summary>
		/// The ControlTemplate options carry only the description attribute and no Category, so a
		/// property browser does not group them under Options Filter.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "BooleanValueTemplate")]
		public System.Windows.Controls.ControlTemplate BooleanValueTemplate {
			// Typed as ControlTemplate, a reference type, so null is a possible value for callers
			// to handle, unlike the bool options further down.
			get { return this.GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Editors.Filtering.FilterControl.BooleanValueTemplateProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterControl)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.BooleanValueTemplateProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "BooleanValueTemplate")]
		public System.Windows.Markup.MarkupExtension BooleanValueTemplate_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterControl.BooleanValueTemplateProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterControl.BooleanValueTemplateProperty, value); } }
		#endregion
		#region DefaultColumn
		/// <summary>
		/// DefaultColumn is typed as FilterColumn, and the setter passes the given instance to
		/// base.SetValue with no check of its own.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "DefaultColumn")]
		[System.ComponentModel.Category("Options Filter")]
		public DevExpress.Xpf.Editors.Filtering.FilterColumn DefaultColumn {
			get { return this.GetValue<DevExpress.Xpf.Editors.Filtering.FilterColumn>(DevExpress.Xpf.Editors.Filtering.FilterControl.DefaultColumnProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterControl)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.DefaultColumnProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "DefaultColumn")]
		[System.ComponentModel.Category("Options Filter")]
		public System.Windows.Markup.MarkupExtension DefaultColumn_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterControl.DefaultColumnProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterControl.DefaultColumnProperty, value); } }
		#endregion
		#region EmptyStringTemplate
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "EmptyStringTemplate")]
		public System.Windows.Controls.ControlTemplate EmptyStringTemplate {
			get { return this.GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Editors.Filtering.FilterControl.EmptyStringTemplateProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterControl)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.EmptyStringTemplateProperty, value); }
		}
		/// <summary>
		/// The _Source form lets a template come through a MarkupExtension such as a resource
		/// lookup, rather than as an inline ControlTemplate object.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "EmptyStringTemplate")]
		public System.Windows.Markup.MarkupExtension EmptyStringTemplate_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterControl.EmptyStringTemplateProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterControl.EmptyStringTemplateProperty, value); } }
		#endregion
		#region EmptyValueTemplate
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "EmptyValueTemplate")]
		public System.Windows.Controls.ControlTemplate EmptyValueTemplate {
			get { return this.GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Editors.Filtering.FilterControl.EmptyValueTemplateProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterControl)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.EmptyValueTemplateProperty, value); }
		}
		/// <summary>
		/// Same value-and-source pattern as the other template options, keyed by
		/// EmptyValueTemplateProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "EmptyValueTemplate")]
		public System.Windows.Markup.MarkupExtension EmptyValueTemplate_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterControl.EmptyValueTemplateProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterControl.EmptyValueTemplateProperty, value); } }
		#endregion
		#region FilterCriteria
		/// <summary>
		/// Typed as CriteriaOperator, the filter expression type from the data filtering namespace.
		/// This style only forwards the object and does no parsing or validation of the criteria.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "FilterCriteria")]
		[System.ComponentModel.Category("Options Filter")]
		public DevExpress.Data.Filtering.CriteriaOperator FilterCriteria {
			get { return this.GetValue<DevExpress.Data.Filtering.CriteriaOperator>(DevExpress.Xpf.Editors.Filtering.FilterControl.FilterCriteriaProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterControl)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.FilterCriteriaProperty, value); }
		}
		/// <summary>
		/// Both this and FilterCriteria address FilterCriteriaProperty, so setting both on one
		/// style assigns two things to one property. Which of them takes effect is decided by the
		/// base class, not here.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "FilterCriteria")]
		[System.ComponentModel.Category("Options Filter")]
		public System.Windows.Markup.MarkupExtension FilterCriteria_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterControl.FilterCriteriaProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterControl.FilterCriteriaProperty, value); } }
		#endregion
		#region ShowBorder
		/// <summary>
		/// The five Show options from here on are all typed as bool and each carries the Options
		/// Filter category.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "ShowBorder")]
		[System.ComponentModel.Category("Options Filter")]
		public bool ShowBorder {
			// Example: after ShowBorder = false, the setter passes ShowBorderProperty and false to
			// base.SetValue. A later read calls GetValue<bool> with the same field and
			// FilterControl as owner, and being a bool it can never yield null.
			get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowBorderProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterControl)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowBorderProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "ShowBorder")]
		[System.ComponentModel.Category("Options Filter")]
		public System.Windows.Markup.MarkupExtension ShowBorder_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowBorderProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowBorderProperty, value); } }
		#endregion
		#region ShowDateTimeOperators
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "ShowDateTimeOperators")]
		[System.ComponentModel.Category("Options Filter")]
		public bool ShowDateTimeOperators {
			// Each option's field is named after its property, here ShowDateTimeOperatorsProperty;
			// keep that convention when adding options.
			get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowDateTimeOperatorsProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterControl)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowDateTimeOperatorsProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "ShowDateTimeOperators")]
		[System.ComponentModel.Category("Options Filter")]
		public System.Windows.Markup.MarkupExtension ShowDateTimeOperators_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowDateTimeOperatorsProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowDateTimeOperatorsProperty, value); } }
		#endregion
		#region ShowGroupCommandsIcon
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "ShowGroupCommandsIcon")]
		[System.ComponentModel.Category("Options Filter")]
		public bool ShowGroupCommandsIcon {
			get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowGroupCommandsIconProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterControl)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowGroupCommandsIconProperty, value); }
		}
		/// <summary>
		/// Companion source accessor, keyed by ShowGroupCommandsIconProperty like the value
		/// accessor above it.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "ShowGroupCommandsIcon")]
		[System.ComponentModel.Category("Options Filter")]
		public System.Windows.Markup.MarkupExtension ShowGroupCommandsIcon_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowGroupCommandsIconProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowGroupCommandsIconProperty, value); } }
		#endregion
		#region ShowOperandTypeIcon
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "ShowOperandTypeIcon")]
		[System.ComponentModel.Category("Options Filter")]
		public bool ShowOperandTypeIcon {
			get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowOperandTypeIconProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterControl)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowOperandTypeIconProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "ShowOperandTypeIcon")]
		[System.ComponentModel.Category("Options Filter")]
		public System.Windows.Markup.MarkupExtension ShowOperandTypeIcon_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowOperandTypeIconProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowOperandTypeIconProperty, value); } }
		#endregion
		#region ShowToolTips
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "ShowToolTips")]
		[System.ComponentModel.Category("Options Filter")]
		public bool ShowToolTips {
			get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowToolTipsProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterControl)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowToolTipsProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "ShowToolTips")]
		[System.ComponentModel.Category("Options Filter")]
		public System.Windows.Markup.MarkupExtension ShowToolTips_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowToolTipsProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowToolTipsProperty, value); } }
		#endregion
		#region SourceControl
		/// <summary>
		/// Typed as object, so anything type-checks here and the style does no type check of its
		/// own on what is assigned.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "SourceControl")]
		[System.ComponentModel.Category("Options Filter")]
		public object SourceControl {
			get { return this.GetValue<object>(DevExpress.Xpf.Editors.Filtering.FilterControl.SourceControlProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterControl)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.SourceControlProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "SourceControl")]
		[System.ComponentModel.Category("Options Filter")]
		public System.Windows.Markup.MarkupExtension SourceControl_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterControl.SourceControlProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterControl.SourceControlProperty, value); } }
		#endregion
		#region ValueTemplate
		/// <summary>
		/// This is the last template option. Like the other three ControlTemplate options, it has
		/// no Category attribute.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "ValueTemplate")]
		public System.Windows.Controls.ControlTemplate ValueTemplate {
			get { return this.GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Editors.Filtering.FilterControl.ValueTemplateProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterControl)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.ValueTemplateProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "ValueTemplate")]
		public System.Windows.Markup.MarkupExtension ValueTemplate_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterControl.ValueTemplateProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterControl.ValueTemplateProperty, value); } }
		#endregion
		#region Events
		/// <summary>
		/// This is the only event on the style. It has the description attribute but no Category.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterControl), "BeforeShowValueEditor")]
		public event DevExpress.Xpf.Editors.Filtering.ShowValueEditorEventHandler BeforeShowValueEditor {
			// Forwards the delegate to base.AddHandler with FilterControl's
			// BeforeShowValueEditorEvent key. There is no backing delegate field here, so
			// subscriptions are held only by the base.
			add { base.AddHandler(DevExpress.Xpf.Editors.Filtering.FilterControl.BeforeShowValueEditorEvent, value); }
			// Mirrors add with the same event key, so a handler attached through this event is
			// detached by passing the same delegate here.
			remove { base.RemoveHandler(DevExpress.Xpf.Editors.Filtering.FilterControl.BeforeShowValueEditorEvent, value); }
		}
		#endregion
	}
	#endregion
}
