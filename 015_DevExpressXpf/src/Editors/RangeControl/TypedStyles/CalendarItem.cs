/*
 * Builds typed styles and triggers for range-control calendar items as two parallel hierarchies: a
 * base pair that carries Text, a pair for CalendarItem that adds IsSelected, and an empty pair for
 * CalendarGroupItem. The derived style classes override GetTargetType to narrow the target from
 * CalendarItemBase to the concrete item type while inheriting the Text members, so a
 * CalendarGroupItemStyle can still set Text. Style classes offer a value and a _Source
 * markup-extension member for each property, while trigger classes offer only the value.
 */
namespace DevExpress.Xpf.Editors.RangeControl.TypedStyles {
    using System;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    using System.Windows.Controls.TypedStyles;
    using System.Runtime.CompilerServices;
    using System.Windows;
    using DevExpress.Xpf.Editors.RangeControl;

    public class CalendarItemBaseStyle : ControlStyle {
        protected override Type GetTargetType() {
            return typeof(DevExpress.Xpf.Editors.RangeControl.CalendarItemBase);
        }
        /// <summary>
        /// Text and Text_Source share TextProperty as their key: Text stores a literal string
        /// through SetValue, while Text_Source hands a markup extension to SetSource.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarItemBase), "Text")]
        public string Text { get { return GetValue<string>(DevExpress.Xpf.Editors.RangeControl.CalendarItemBase.TextProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarItemBase)); } set { SetValue(DevExpress.Xpf.Editors.RangeControl.CalendarItemBase.TextProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarItemBase), "Text")]
        public MarkupExtension Text_Source { get { return GetSource_(DevExpress.Xpf.Editors.RangeControl.CalendarItemBase.TextProperty); } set { SetSource(DevExpress.Xpf.Editors.RangeControl.CalendarItemBase.TextProperty, value); } }
    }

    public class CalendarItemBaseTriggerExtension : ControlTriggerExtension {
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarItemBase), "Text")]
        public string Text { get { return GetValue<string>(DevExpress.Xpf.Editors.RangeControl.CalendarItemBase.TextProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarItemBase)); } set { SetValue(DevExpress.Xpf.Editors.RangeControl.CalendarItemBase.TextProperty, value); } }
    }

    /// <summary>
    /// The override replaces the base's CalendarItemBase target, so this style targets
    /// CalendarItem.
    /// </summary>
    public class CalendarItemStyle : CalendarItemBaseStyle {
        protected override Type GetTargetType() {
            return typeof(DevExpress.Xpf.Editors.RangeControl.CalendarItem);
        }
        /// <summary>
        /// IsSelected is keyed by CalendarItem.IsSelectedProperty and passes CalendarItem as its
        /// owner type, so it exists only on this branch; CalendarGroupItemStyle has no IsSelected
        /// member.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarItem), "IsSelected")]
        public bool IsSelected { get { return GetValue<bool>(DevExpress.Xpf.Editors.RangeControl.CalendarItem.IsSelectedProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarItem)); } set { SetValue(DevExpress.Xpf.Editors.RangeControl.CalendarItem.IsSelectedProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarItem), "IsSelected")]
        public MarkupExtension IsSelected_Source { get { return GetSource_(DevExpress.Xpf.Editors.RangeControl.CalendarItem.IsSelectedProperty); } set { SetSource(DevExpress.Xpf.Editors.RangeControl.CalendarItem.IsSelectedProperty, value); } }
    }

    public class CalendarItemTriggerExtension : CalendarItemBaseTriggerExtension {
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarItem), "IsSelected")]
        public bool IsSelected { get { return GetValue<bool>(DevExpress.Xpf.Editors.RangeControl.CalendarItem.IsSelectedProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarItem)); } set { SetValue(DevExpress.Xpf.Editors.RangeControl.CalendarItem.IsSelectedProperty, value); } }
    }

    public class CalendarGroupItemStyle : CalendarItemBaseStyle {
        protected override Type GetTargetType() {
            return typeof(DevExpress.Xpf.Editors.RangeControl.CalendarGroupItem);
        }
    }

    /// <summary>
    /// Adds no members and inherits Text from CalendarItemBaseTriggerExtension.
    /// </summary>
    public class CalendarGroupItemTriggerExtension : CalendarItemBaseTriggerExtension {
    }
}
