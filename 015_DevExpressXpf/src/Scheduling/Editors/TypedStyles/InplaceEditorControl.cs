/*
 * Typed style and trigger classes for the scheduler's in-place editors, its combo-box editors and
 * their edit settings, written as Style and TriggerExtension pairs. Each style overrides
 * GetTargetType to return the control or settings type it applies to. Derived pairs inherit their
 * parent's members and only change that type. Typed properties forward to GetValue and SetValue
 * with the target's dependency property and owner type. The _Source twins pass a MarkupExtension
 * through GetSource_ and SetSource for the same property. Trigger extensions have typed values
 * only, with no _Source members, and some of them add properties the matching style lacks, such as
 * ItemsCollection.
 */
namespace DevExpress.Xpf.Scheduling.Editors.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.Markup;
	using System.Windows;
	using DevExpress.Mvvm;
	using DevExpress.XtraScheduler;
	using DevExpress.Xpf.Scheduling.Editors;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Adds no properties; the cell and appointment editor styles below reuse it and change only
	/// the target type.
	/// </summary>
	public class InplaceEditorControlStyle : ContentControlStyle {
		/// <summary>
		/// Returns the type this style applies to; each derived style overrides it again so that it
		/// targets its own control.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(InplaceEditorControl);
		}
	}
	/// <summary>
	/// EditorViewModel is declared only here, so the cell and appointment trigger extensions get it
	/// by inheritance.
	/// </summary>
	public class InplaceEditorControlTriggerExtension : ContentControlTriggerExtension {
		[DXTypedStyleDescription(typeof(InplaceEditorControl), "EditorViewModel")]
		public DevExpress.Xpf.Scheduling.AppointmentInplaceEditorViewModel EditorViewModel {
			// GetValue's generic argument types the stored value as
			// AppointmentInplaceEditorViewModel; the owner type passed is InplaceEditorControl
			// even when a subclass trigger is used.
			get { return GetValue<DevExpress.Xpf.Scheduling.AppointmentInplaceEditorViewModel>(InplaceEditorControl.EditorViewModelProperty, typeof(InplaceEditorControl)); }
			set { SetValue(InplaceEditorControl.EditorViewModelProperty, value); }
		}
	}

	/// <summary>
	/// Changes the target to CellInplaceEditorControl; nothing else differs from
	/// InplaceEditorControlStyle.
	/// </summary>
	public class CellInplaceEditorControlStyle : InplaceEditorControlStyle {
		protected override Type GetTargetType() {
			return typeof(CellInplaceEditorControl);
		}
	}
	/// <summary>
	/// Empty body: EditorViewModel comes from InplaceEditorControlTriggerExtension.
	/// </summary>
	public class CellInplaceEditorControlTriggerExtension : InplaceEditorControlTriggerExtension { }

	/// <summary>
	/// Changes the target to AppointmentInplaceEditorControl and adds nothing else.
	/// </summary>
	public class AppointmentInplaceEditorControlStyle : InplaceEditorControlStyle {
		protected override Type GetTargetType() {
			return typeof(AppointmentInplaceEditorControl);
		}
	}
	public class AppointmentInplaceEditorControlTriggerExtension : InplaceEditorControlTriggerExtension { }

	/// <summary>
	/// Builds on the editors' ComboBoxEditStyle, so its combo-box members stay available and
	/// Scheduler is added on top.
	/// </summary>
	public class ItemComboBoxEditStyle : DevExpress.Xpf.Editors.TypedStyles.ComboBoxEditStyle {
		protected override Type GetTargetType() {
			return typeof(ItemComboBoxEdit);
		}
		/// <summary>
		/// The attribute names the same property, Scheduler, as Scheduler_Source below, so both
		/// members read and write ItemComboBoxEdit.SchedulerProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ItemComboBoxEdit), "Scheduler")]
		public DevExpress.Xpf.Scheduling.SchedulerControl Scheduler {
			get { return GetValue<DevExpress.Xpf.Scheduling.SchedulerControl>(ItemComboBoxEdit.SchedulerProperty, typeof(ItemComboBoxEdit)); }
			set { SetValue(ItemComboBoxEdit.SchedulerProperty, value); }
		}
		/// <summary>
		/// Takes a MarkupExtension rather than a SchedulerControl and hands it to SetSource for the
		/// same property, so XAML can supply the scheduler through an extension instead of a
		/// literal instance.
		/// </summary>
		[DXTypedStyleDescription(typeof(ItemComboBoxEdit), "Scheduler")]
		public MarkupExtension Scheduler_Source {
			get { return GetSource_(ItemComboBoxEdit.SchedulerProperty); }
			set { SetSource(ItemComboBoxEdit.SchedulerProperty, value); }
		}
	}
	/// <summary>
	/// Unlike the style, it exposes ItemsCollection and has no Scheduler_Source.
	/// </summary>
	public class ItemComboBoxEditTriggerExtension : DevExpress.Xpf.Editors.TypedStyles.ComboBoxEditTriggerExtension {
		[DXTypedStyleDescription(typeof(ItemComboBoxEdit), "Scheduler")]
		public DevExpress.Xpf.Scheduling.SchedulerControl Scheduler {
			get { return GetValue<DevExpress.Xpf.Scheduling.SchedulerControl>(ItemComboBoxEdit.SchedulerProperty, typeof(ItemComboBoxEdit)); }
			set { SetValue(ItemComboBoxEdit.SchedulerProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ItemComboBoxEdit), "ItemsCollection")]
		public DevExpress.Xpf.Scheduling.Editors.ItemObservableCollection ItemsCollection {
			get { return GetValue<DevExpress.Xpf.Scheduling.Editors.ItemObservableCollection>(ItemComboBoxEdit.ItemsCollectionProperty, typeof(ItemComboBoxEdit)); }
			set { SetValue(ItemComboBoxEdit.ItemsCollectionProperty, value); }
		}
	}

	/// <summary>
	/// Inherits Scheduler and Scheduler_Source; only the target type changes, to
	/// AppointmentResourcesEdit.
	/// </summary>
	public class AppointmentResourcesEditStyle : ItemComboBoxEditStyle {
		protected override Type GetTargetType() {
			return typeof(AppointmentResourcesEdit);
		}
	}
	public class AppointmentResourcesEditTriggerExtension : ItemComboBoxEditTriggerExtension { }

	/// <summary>
	/// Adds nothing to ComboBoxEditStyle except the DurationEdit target type.
	/// </summary>
	public class DurationEditStyle : DevExpress.Xpf.Editors.TypedStyles.ComboBoxEditStyle {
		protected override Type GetTargetType() {
			return typeof(DurationEdit);
		}
	}
	public class DurationEditTriggerExtension : DevExpress.Xpf.Editors.TypedStyles.ComboBoxEditTriggerExtension { }

	/// <summary>
	/// Base pair for the MonthEdit styles below; it only sets NamedElementComboBoxEdit as the
	/// target.
	/// </summary>
	public class NamedElementComboBoxEditStyle : DevExpress.Xpf.Editors.TypedStyles.ComboBoxEditStyle {
		protected override Type GetTargetType() {
			return typeof(NamedElementComboBoxEdit);
		}
	}
	public class NamedElementComboBoxEditTriggerExtension : DevExpress.Xpf.Editors.TypedStyles.ComboBoxEditTriggerExtension { }

	/// <summary>
	/// The MonthEdit pair inherits from the named-element pair rather than directly from
	/// ComboBoxEditStyle.
	/// </summary>
	public class MonthEditStyle : NamedElementComboBoxEditStyle {
		protected override Type GetTargetType() {
			return typeof(MonthEdit);
		}
	}
	public class MonthEditTriggerExtension : NamedElementComboBoxEditTriggerExtension { }

	/// <summary>
	/// Mirrors ItemComboBoxEditStyle for ItemComboBoxEditSettings on top of
	/// ComboBoxEditSettingsStyle. Its Scheduler members address
	/// ItemComboBoxEditSettings.SchedulerProperty, not the editor's property.
	/// </summary>
	public class ItemComboBoxEditSettingsStyle : DevExpress.Xpf.Editors.Settings.TypedStyles.ComboBoxEditSettingsStyle {
		protected override Type GetTargetType() {
			return typeof(ItemComboBoxEditSettings);
		}
		[DXTypedStyleDescription(typeof(ItemComboBoxEditSettings), "Scheduler")]
		public DevExpress.Xpf.Scheduling.SchedulerControl Scheduler {
			get { return GetValue<DevExpress.Xpf.Scheduling.SchedulerControl>(ItemComboBoxEditSettings.SchedulerProperty, typeof(ItemComboBoxEditSettings)); }
			set { SetValue(ItemComboBoxEditSettings.SchedulerProperty, value); }
		}
		/// <summary>
		/// Same MarkupExtension route as the editor's Scheduler_Source, but aimed at the settings
		/// property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ItemComboBoxEditSettings), "Scheduler")]
		public MarkupExtension Scheduler_Source {
			get { return GetSource_(ItemComboBoxEditSettings.SchedulerProperty); }
			set { SetSource(ItemComboBoxEditSettings.SchedulerProperty, value); }
		}
	}
	/// <summary>
	/// Like the editor trigger, it carries ItemsCollection as well as Scheduler.
	/// </summary>
	public class ItemComboBoxEditSettingsTriggerExtension : DevExpress.Xpf.Editors.Settings.TypedStyles.ComboBoxEditSettingsTriggerExtension {
		[DXTypedStyleDescription(typeof(ItemComboBoxEditSettings), "Scheduler")]
		public DevExpress.Xpf.Scheduling.SchedulerControl Scheduler {
			get { return GetValue<DevExpress.Xpf.Scheduling.SchedulerControl>(ItemComboBoxEditSettings.SchedulerProperty, typeof(ItemComboBoxEditSettings)); }
			set { SetValue(ItemComboBoxEditSettings.SchedulerProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ItemComboBoxEditSettings), "ItemsCollection")]
		public DevExpress.Xpf.Scheduling.Editors.ItemObservableCollection ItemsCollection {
			get { return GetValue<DevExpress.Xpf.Scheduling.Editors.ItemObservableCollection>(ItemComboBoxEditSettings.ItemsCollectionProperty, typeof(ItemComboBoxEditSettings)); }
			set { SetValue(ItemComboBoxEditSettings.ItemsCollectionProperty, value); }
		}
	}

	/// <summary>
	/// Inherits the settings Scheduler members and changes the target to
	/// AppointmentResourcesEditSettings.
	/// </summary>
	public class AppointmentResourcesEditSettingsStyle : ItemComboBoxEditSettingsStyle {
		protected override Type GetTargetType() {
			return typeof(AppointmentResourcesEditSettings);
		}
	}
	public class AppointmentResourcesEditSettingsTriggerExtension : ItemComboBoxEditSettingsTriggerExtension { }

	/// <summary>
	/// Settings counterpart of DurationEditStyle, with only the target type set.
	/// </summary>
	public class DurationEditSettingsStyle : DevExpress.Xpf.Editors.Settings.TypedStyles.ComboBoxEditSettingsStyle {
		protected override Type GetTargetType() {
			return typeof(DurationEditSettings);
		}
	}
	public class DurationEditSettingsTriggerExtension : DevExpress.Xpf.Editors.Settings.TypedStyles.ComboBoxEditSettingsTriggerExtension { }

	/// <summary>
	/// Settings base for the MonthEdit settings pair, with only the target type set.
	/// </summary>
	public class NamedElementComboBoxEditSettingsStyle : DevExpress.Xpf.Editors.Settings.TypedStyles.ComboBoxEditSettingsStyle {
		protected override Type GetTargetType() {
			return typeof(NamedElementComboBoxEditSettings);
		}
	}
	public class NamedElementComboBoxEditSettingsTriggerExtension : DevExpress.Xpf.Editors.Settings.TypedStyles.ComboBoxEditSettingsTriggerExtension { }

	/// <summary>
	/// Settings version of the MonthEdit pair, inheriting from the named-element settings style.
	/// </summary>
	public class MonthEditSettingsStyle : NamedElementComboBoxEditSettingsStyle {
		protected override Type GetTargetType() {
			return typeof(MonthEditSettings);
		}
	}
	public class MonthEditSettingsTriggerExtension : NamedElementComboBoxEditSettingsTriggerExtension { }
}
