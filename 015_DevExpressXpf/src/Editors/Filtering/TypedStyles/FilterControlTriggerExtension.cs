/*
 * Typed trigger extension for FilterControl, deriving from ControlTriggerExtension and exposing
 * fourteen of the control's dependency properties as typed accessors. Every getter calls GetValue
 * with the FilterControl property field and FilterControl as owner type. Every setter passes its
 * value unchanged to SetValue, so no conversion or validation happens in this class. Nine members
 * carry a System.ComponentModel Category of "Options Filter", which groups them in property grids.
 * The four template properties and RootNode carry only the DXTypedStyleDescription attribute.
 * There are no _Source companions, so each property takes a direct value.
 */
using DevExpress.Data.Filtering;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class FilterControlTriggerExtension : ControlTriggerExtension {
        /// <summary>
        /// This bracketed Category attribute and the single-line form further down are equivalent;
        /// both set the same category.
        /// </summary>
        [
        Category("Options Filter")
        ]
        [DXTypedStyleDescription(typeof(FilterControl), "AllowedGroupFilters")]
        public AllowedGroupFilters AllowedGroupFilters {
            // Whatever AllowedGroupFilters value is assigned reaches SetValue without checks in
            // this class.
            get { return GetValue<AllowedGroupFilters>(FilterControl.AllowedGroupFiltersProperty, typeof(FilterControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.AllowedGroupFiltersProperty, value); }
        }
        /// <summary>
        /// BooleanValueTemplate, EmptyStringTemplate, EmptyValueTemplate and ValueTemplate are all
        /// ControlTemplate-typed and carry no Category.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControl), "BooleanValueTemplate")]
        public System.Windows.Controls.ControlTemplate BooleanValueTemplate {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(FilterControl.BooleanValueTemplateProperty, typeof(FilterControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.BooleanValueTemplateProperty, value); }
        }
        /// <summary>
        /// DefaultColumn takes a FilterColumn; null is passed through like any other value.
        /// </summary>
        [Category("Options Filter")]
        [DXTypedStyleDescription(typeof(FilterControl), "DefaultColumn")]
        public FilterColumn DefaultColumn {
            get { return GetValue<FilterColumn>(FilterControl.DefaultColumnProperty, typeof(FilterControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.DefaultColumnProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FilterControl), "EmptyStringTemplate")]
        public System.Windows.Controls.ControlTemplate EmptyStringTemplate {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(FilterControl.EmptyStringTemplateProperty, typeof(FilterControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.EmptyStringTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FilterControl), "EmptyValueTemplate")]
        public System.Windows.Controls.ControlTemplate EmptyValueTemplate {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(FilterControl.EmptyValueTemplateProperty, typeof(FilterControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.EmptyValueTemplateProperty, value); }
        }
        /// <summary>
        /// FilterCriteria holds a CriteriaOperator from DevExpress.Data.Filtering; a null criteria
        /// object is forwarded to SetValue unchanged.
        /// </summary>
        [
        Category("Options Filter")
        ]
        [DXTypedStyleDescription(typeof(FilterControl), "FilterCriteria")]
        public CriteriaOperator FilterCriteria {
            get { return GetValue<CriteriaOperator>(FilterControl.FilterCriteriaProperty, typeof(FilterControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.FilterCriteriaProperty, value); }
        }
        /// <summary>
        /// The Show flags that follow are plain bool accessors over separate FilterControl
        /// properties, so each flag is read and written independently.
        /// </summary>
        [
        Category("Options Filter")
        ]
        [DXTypedStyleDescription(typeof(FilterControl), "ShowBorder")]
        public bool ShowBorder {
            get { return GetValue<bool>(FilterControl.ShowBorderProperty, typeof(FilterControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowBorderProperty, value); }
        }
        [
        Category("Options Filter")
        ]
        [DXTypedStyleDescription(typeof(FilterControl), "ShowDateTimeOperators")]
        public bool ShowDateTimeOperators {
            get { return GetValue<bool>(FilterControl.ShowDateTimeOperatorsProperty, typeof(FilterControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowDateTimeOperatorsProperty, value); }
        }
        [Category("Options Filter")]
        [DXTypedStyleDescription(typeof(FilterControl), "ShowGroupCommandsIcon")]
        public bool ShowGroupCommandsIcon {
            get { return GetValue<bool>(FilterControl.ShowGroupCommandsIconProperty, typeof(FilterControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowGroupCommandsIconProperty, value); }
        }
        [
        Category("Options Filter")
        ]
        [DXTypedStyleDescription(typeof(FilterControl), "ShowOperandTypeIcon")]
        public bool ShowOperandTypeIcon {
            get { return GetValue<bool>(FilterControl.ShowOperandTypeIconProperty, typeof(FilterControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowOperandTypeIconProperty, value); }
        }
        /// <summary>
        /// ShowToolTips uses the single-line Category form; the attribute value matches the
        /// bracketed ones above.
        /// </summary>
        [Category("Options Filter")]
        [DXTypedStyleDescription(typeof(FilterControl), "ShowToolTips")]
        public bool ShowToolTips {
            get { return GetValue<bool>(FilterControl.ShowToolTipsProperty, typeof(FilterControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.ShowToolTipsProperty, value); }
        }
        /// <summary>
        /// SourceControl is typed as object, so any instance can be assigned; this class places no
        /// restriction on its type.
        /// </summary>
        [
        Category("Options Filter")
        ]
        [DXTypedStyleDescription(typeof(FilterControl), "SourceControl")]
        public object SourceControl {
            get { return GetValue<object>(FilterControl.SourceControlProperty, typeof(FilterControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.SourceControlProperty, value); }
        }
        /// <summary>
        /// ValueTemplate, like the other template members, takes only a ControlTemplate instance.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControl), "ValueTemplate")]
        public System.Windows.Controls.ControlTemplate ValueTemplate {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(FilterControl.ValueTemplateProperty, typeof(FilterControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.ValueTemplateProperty, value); }
        }
        /// <summary>
        /// RootNode is a GroupNode, has no Category attribute, and follows the same GetValue and
        /// SetValue pattern.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControl), "RootNode")]
        public GroupNode RootNode {
            get { return GetValue<GroupNode>(FilterControl.RootNodeProperty, typeof(FilterControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControl.RootNodeProperty, value); }
        }
    }
}
