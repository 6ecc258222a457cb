/*
 * A typed style and a trigger extension for SortByCondition, each exposing Field,
 * OlapUniqueMemberName and Value. The style's getters call GetValue<T> with the SortByCondition
 * key and owner type, and its setters call SetValue. Each of its three properties has a `_Source`
 * twin that stores a markup extension for the same key. The trigger extension repeats the three
 * typed properties without `_Source` twins.
 */
namespace DevExpress.Xpf.PivotGrid.TypedStyles {
    /// <summary>
    /// Built on the DXFrameworkContentElement typed style, like PivotGridGroupStyle.
    /// </summary>
    public class SortByConditionStyle : DevExpress.Xpf.Core.TypedStyles.DXFrameworkContentElementStyle {
        /// <summary>
        /// Every setter in this class applies to SortByCondition.
        /// </summary>
        protected override System.Type GetTargetType () { return typeof(DevExpress.Xpf.PivotGrid.SortByCondition); }
        /// <summary>
        /// Takes a PivotGridField object rather than a name. Field_Source allows a binding or other
        /// markup extension instead.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.SortByCondition), "Field")]
        public DevExpress.Xpf.PivotGrid.PivotGridField Field { get { return this.GetValue<DevExpress.Xpf.PivotGrid.PivotGridField>(DevExpress.Xpf.PivotGrid.SortByCondition.FieldProperty, typeof(DevExpress.Xpf.PivotGrid.SortByCondition)); } set { SetValue(DevExpress.Xpf.PivotGrid.SortByCondition.FieldProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.SortByCondition), "Field")]
        public System.Windows.Markup.MarkupExtension Field_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.SortByCondition.FieldProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.SortByCondition.FieldProperty, value); } }
        /// <summary>
        /// A string setter for OlapUniqueMemberNameProperty, with no visibility attributes.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.SortByCondition), "OlapUniqueMemberName")]
        public string OlapUniqueMemberName { get { return this.GetValue<string>(DevExpress.Xpf.PivotGrid.SortByCondition.OlapUniqueMemberNameProperty, typeof(DevExpress.Xpf.PivotGrid.SortByCondition)); } set { SetValue(DevExpress.Xpf.PivotGrid.SortByCondition.OlapUniqueMemberNameProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.SortByCondition), "OlapUniqueMemberName")]
        public System.Windows.Markup.MarkupExtension OlapUniqueMemberName_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.SortByCondition.OlapUniqueMemberNameProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.SortByCondition.OlapUniqueMemberNameProperty, value); } }
        /// <summary>
        /// Typed as object, so any value passes through GetValue and SetValue unchanged in type.
        /// Value_Source supplies it from a markup extension.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.SortByCondition), "Value")]
        public object Value { get { return this.GetValue<object>(DevExpress.Xpf.PivotGrid.SortByCondition.ValueProperty, typeof(DevExpress.Xpf.PivotGrid.SortByCondition)); } set { SetValue(DevExpress.Xpf.PivotGrid.SortByCondition.ValueProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.SortByCondition), "Value")]
        public System.Windows.Markup.MarkupExtension Value_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.SortByCondition.ValueProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.SortByCondition.ValueProperty, value); } }
    }
}
namespace DevExpress.Xpf.PivotGrid.TypedStyles {
    /// <summary>
    /// Repeats Field, OlapUniqueMemberName and Value as trigger conditions. Conditions take literal
    /// values, since no `_Source` forms exist here.
    /// </summary>
    public class SortByConditionTriggerExtension : DevExpress.Xpf.Core.TypedStyles.DXFrameworkContentElementTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.SortByCondition), "Field")]
        public DevExpress.Xpf.PivotGrid.PivotGridField Field { get { return this.GetValue<DevExpress.Xpf.PivotGrid.PivotGridField>(DevExpress.Xpf.PivotGrid.SortByCondition.FieldProperty, typeof(DevExpress.Xpf.PivotGrid.SortByCondition)); } set { SetValue(DevExpress.Xpf.PivotGrid.SortByCondition.FieldProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.SortByCondition), "OlapUniqueMemberName")]
        public string OlapUniqueMemberName { get { return this.GetValue<string>(DevExpress.Xpf.PivotGrid.SortByCondition.OlapUniqueMemberNameProperty, typeof(DevExpress.Xpf.PivotGrid.SortByCondition)); } set { SetValue(DevExpress.Xpf.PivotGrid.SortByCondition.OlapUniqueMemberNameProperty, value); } }
        /// <summary>
        /// An object-typed condition, so the compared value can be of any type.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.SortByCondition), "Value")]
        public object Value { get { return this.GetValue<object>(DevExpress.Xpf.PivotGrid.SortByCondition.ValueProperty, typeof(DevExpress.Xpf.PivotGrid.SortByCondition)); } set { SetValue(DevExpress.Xpf.PivotGrid.SortByCondition.ValueProperty, value); } }
    }
}
