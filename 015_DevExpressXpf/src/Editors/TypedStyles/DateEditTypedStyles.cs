/*
 * Wraps DateEdit dependency properties as typed members of a style class and a trigger extension,
 * both built on the popup-edit bases. The style's GetTargetType names DateEdit. Each value
 * property reads through GetValue with a DateEdit key and owner type and writes its value cast to
 * object through SetValue, while each _Source partner moves a MarkupExtension through SetSource
 * and GetSource_ on the same key. Category attributes place most members in the Common Properties
 * or Behavior groups. The trigger extension repeats the value members, adds the popup content type
 * and has no _Source members.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
	/// <summary>
	/// DateEditStyle inherits the PopupBaseEditStyle members and adds seven DateEdit properties,
	/// each once as a value and once as a _Source.
	/// </summary>
	public class DateEditStyle : DevExpress.Xpf.Editors.TypedStyles.PopupBaseEditStyle {
		/// <summary>
		/// The properties below also use DateEdit as their owner type, so this return value and
		/// those keys name the same control.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(DevExpress.Xpf.Editors.DateEdit);
		}
		/// <summary>
		/// AllowRoundOutOfRangeValue has no Category attribute, unlike every other DateEdit member
		/// in this class, so no category is assigned to it here.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "AllowRoundOutOfRangeValue")]
		public bool AllowRoundOutOfRangeValue { get { return GetValue<bool>(DevExpress.Xpf.Editors.DateEdit.AllowRoundOutOfRangeValueProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.AllowRoundOutOfRangeValueProperty, (object)value); } }
		/// <summary>
		/// AllowRoundOutOfRangeValue_Source routes a MarkupExtension to the same
		/// AllowRoundOutOfRangeValueProperty key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "AllowRoundOutOfRangeValue")]
		public System.Windows.Markup.MarkupExtension AllowRoundOutOfRangeValue_Source { get { return GetSource_(DevExpress.Xpf.Editors.DateEdit.AllowRoundOutOfRangeValueProperty); } set { SetSource(DevExpress.Xpf.Editors.DateEdit.AllowRoundOutOfRangeValueProperty, value); } }
		/// <summary>
		/// DateTime is a non-nullable struct, so this wrapper cannot express an empty date. For
		/// example, default(DateTime) is boxed and stored as DateTime.MinValue, not as null.
		/// </summary>
		[System.ComponentModel.Category("Common Properties")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "DateTime")]
		public System.DateTime DateTime { get { return GetValue<System.DateTime>(DevExpress.Xpf.Editors.DateEdit.DateTimeProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.DateTimeProperty, (object)value); } }
		/// <summary>
		/// DateTime_Source shares DateTimeProperty and the Common Properties category with
		/// DateTime, so a bound date and a literal date name one key.
		/// </summary>
		[System.ComponentModel.Category("Common Properties")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "DateTime")]
		public System.Windows.Markup.MarkupExtension DateTime_Source { get { return GetSource_(DevExpress.Xpf.Editors.DateEdit.DateTimeProperty); } set { SetSource(DevExpress.Xpf.Editors.DateEdit.DateTimeProperty, value); } }
		/// <summary>
		/// MaxValue is a Nullable&lt;DateTime&gt;. The cast to object produces a null reference
		/// when it has no value and a boxed DateTime when it has one, so SetValue receives null,
		/// not an empty Nullable.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "MaxValue")]
		public System.Nullable<System.DateTime> MaxValue { get { return GetValue<System.Nullable<System.DateTime>>(DevExpress.Xpf.Editors.DateEdit.MaxValueProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.MaxValueProperty, (object)value); } }
		/// <summary>
		/// MaxValue_Source lets a markup extension supply the upper value through SetSource on
		/// MaxValueProperty.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "MaxValue")]
		public System.Windows.Markup.MarkupExtension MaxValue_Source { get { return GetSource_(DevExpress.Xpf.Editors.DateEdit.MaxValueProperty); } set { SetSource(DevExpress.Xpf.Editors.DateEdit.MaxValueProperty, value); } }
		/// <summary>
		/// MinValue follows the same nullable boxing as MaxValue. Nothing here checks it against
		/// MaxValue, so a MinValue later than MaxValue is stored as given.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "MinValue")]
		public System.Nullable<System.DateTime> MinValue { get { return GetValue<System.Nullable<System.DateTime>>(DevExpress.Xpf.Editors.DateEdit.MinValueProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.MinValueProperty, (object)value); } }
		/// <summary>
		/// MinValue_Source shares MinValueProperty and the Behavior category with MinValue.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "MinValue")]
		public System.Windows.Markup.MarkupExtension MinValue_Source { get { return GetSource_(DevExpress.Xpf.Editors.DateEdit.MinValueProperty); } set { SetSource(DevExpress.Xpf.Editors.DateEdit.MinValueProperty, value); } }
		/// <summary>
		/// ShowClearButton, ShowToday and ShowWeekNumbers are independent bool keys in the Behavior
		/// group. Each setter boxes its bool and touches only its own key.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "ShowClearButton")]
		public bool ShowClearButton { get { return GetValue<bool>(DevExpress.Xpf.Editors.DateEdit.ShowClearButtonProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.ShowClearButtonProperty, (object)value); } }
		/// <summary>
		/// ShowClearButton_Source takes a MarkupExtension for ShowClearButtonProperty.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "ShowClearButton")]
		public System.Windows.Markup.MarkupExtension ShowClearButton_Source { get { return GetSource_(DevExpress.Xpf.Editors.DateEdit.ShowClearButtonProperty); } set { SetSource(DevExpress.Xpf.Editors.DateEdit.ShowClearButtonProperty, value); } }
		/// <summary>
		/// ShowToday is stored on ShowTodayProperty, which is separate from the DateTime value.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "ShowToday")]
		public bool ShowToday { get { return GetValue<bool>(DevExpress.Xpf.Editors.DateEdit.ShowTodayProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.ShowTodayProperty, (object)value); } }
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "ShowToday")]
		public System.Windows.Markup.MarkupExtension ShowToday_Source { get { return GetSource_(DevExpress.Xpf.Editors.DateEdit.ShowTodayProperty); } set { SetSource(DevExpress.Xpf.Editors.DateEdit.ShowTodayProperty, value); } }
		/// <summary>
		/// ShowWeekNumbers is the last value member of the style. Its _Source partner follows it.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "ShowWeekNumbers")]
		public bool ShowWeekNumbers { get { return GetValue<bool>(DevExpress.Xpf.Editors.DateEdit.ShowWeekNumbersProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.ShowWeekNumbersProperty, (object)value); } }
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "ShowWeekNumbers")]
		public System.Windows.Markup.MarkupExtension ShowWeekNumbers_Source { get { return GetSource_(DevExpress.Xpf.Editors.DateEdit.ShowWeekNumbersProperty); } set { SetSource(DevExpress.Xpf.Editors.DateEdit.ShowWeekNumbersProperty, value); } }
	}
	/// <summary>
	/// Trigger extension for DateEdit, built on the popup-edit trigger base. It repeats the style's
	/// seven value members with the same keys and categories, adds DateEditPopupContentType, and
	/// has no _Source members.
	/// </summary>
	public class DateEditTriggerExtension : DevExpress.Xpf.Editors.TypedStyles.PopupBaseEditTriggerExtension {
		/// <summary>
		/// As in the style, AllowRoundOutOfRangeValue has no Category attribute here.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "AllowRoundOutOfRangeValue")]
		public bool AllowRoundOutOfRangeValue { get { return GetValue<bool>(DevExpress.Xpf.Editors.DateEdit.AllowRoundOutOfRangeValueProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.AllowRoundOutOfRangeValueProperty, (object)value); } }
		/// <summary>
		/// Uses the same DateTimeProperty key and DateEdit owner as DateEditStyle.DateTime, so the
		/// style value and the trigger value target one property.
		/// </summary>
		[System.ComponentModel.Category("Common Properties")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "DateTime")]
		public System.DateTime DateTime { get { return GetValue<System.DateTime>(DevExpress.Xpf.Editors.DateEdit.DateTimeProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.DateTimeProperty, (object)value); } }
		/// <summary>
		/// The nullable cast works as it does in the style: a MaxValue with no value reaches
		/// SetValue as a null reference.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "MaxValue")]
		public System.Nullable<System.DateTime> MaxValue { get { return GetValue<System.Nullable<System.DateTime>>(DevExpress.Xpf.Editors.DateEdit.MaxValueProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.MaxValueProperty, (object)value); } }
		/// <summary>
		/// MinValue is boxed the same way, and nothing here compares it with MaxValue.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "MinValue")]
		public System.Nullable<System.DateTime> MinValue { get { return GetValue<System.Nullable<System.DateTime>>(DevExpress.Xpf.Editors.DateEdit.MinValueProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.MinValueProperty, (object)value); } }
		/// <summary>
		/// ShowClearButton keeps the Behavior category and the same key as the style member.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "ShowClearButton")]
		public bool ShowClearButton { get { return GetValue<bool>(DevExpress.Xpf.Editors.DateEdit.ShowClearButtonProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.ShowClearButtonProperty, (object)value); } }
		/// <summary>
		/// ShowToday writes only ShowTodayProperty.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "ShowToday")]
		public bool ShowToday { get { return GetValue<bool>(DevExpress.Xpf.Editors.DateEdit.ShowTodayProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.ShowTodayProperty, (object)value); } }
		/// <summary>
		/// ShowWeekNumbers writes only ShowWeekNumbersProperty.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "ShowWeekNumbers")]
		public bool ShowWeekNumbers { get { return GetValue<bool>(DevExpress.Xpf.Editors.DateEdit.ShowWeekNumbersProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.ShowWeekNumbersProperty, (object)value); } }
		/// <summary>
		/// DateEditPopupContentType appears only on the trigger extension. It has no Category
		/// attribute, and like the other value members it is cast to object before SetValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.DateEdit), "DateEditPopupContentType")]
		public DevExpress.Xpf.Editors.DateEditPopupContentType DateEditPopupContentType { get { return GetValue<DevExpress.Xpf.Editors.DateEditPopupContentType>(DevExpress.Xpf.Editors.DateEdit.DateEditPopupContentTypeProperty, typeof(DevExpress.Xpf.Editors.DateEdit)); } set { SetValue(DevExpress.Xpf.Editors.DateEdit.DateEditPopupContentTypeProperty, (object)value); } }
	}
}
