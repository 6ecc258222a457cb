/*
 * Two option groups for a resource navigator keep their boolean settings in PropertiesBase's keyed
 * storage. Each getter reads a key with a fallback default. Each setter goes through a private
 * ChangeBoolProperty, which stores the value and calls Changed only when it differs from the
 * current one. Assign copies another instance's settings between BeginUpdate and EndUpdate, with
 * EndUpdate in a finally block so it still runs if a setter throws.
 */
using System.ComponentModel;
namespace DevExpress.Web.ASPxScheduler {
	public class ResourceNavigatorTokensProperties : PropertiesBase {
		public ResourceNavigatorTokensProperties(IPropertiesOwner owner)
			: base(owner) {
		}
		[DefaultValue(true), AutoFormatEnable,
		DescriptionAttribute("Specifies whether to display the expand button to review all available resources."),
		NotifyParentProperty(true)]
		public virtual bool ShowExpandButton {
			// The fallback true returned when no value is stored matches the DefaultValue
			// attribute above.
			get { return GetBoolProperty("ShowExpandButton", true); }
			set { ChangeBoolProperty("ShowExpandButton", ShowExpandButton, value, true); }
		}
		[DefaultValue(false), AutoFormatEnable,
		DescriptionAttribute("Specifies whether to display the resources' colored labels."),
		NotifyParentProperty(true)]
		public virtual bool ShowResourceColor {
			get { return GetBoolProperty("ShowResourceColor", false); }
			set { ChangeBoolProperty("ShowResourceColor", ShowResourceColor, value, false); }
		}
		/// <summary>
		/// The default passed to SetBoolProperty has to match the getter's default: callers pass
		/// true for ShowExpandButton and false for ShowResourceColor, the same values their getters
		/// use. Comparing first means that setting a value it already holds, such as
		/// ShowResourceColor to false while it reads false, calls neither SetBoolProperty nor
		/// Changed.
		/// </summary>
		void ChangeBoolProperty(string key, bool oldValue, bool newValue, bool defaultValue) {
			if (oldValue != newValue) {
				SetBoolProperty(key, defaultValue, newValue);
				Changed();
			}
		}
		/// <summary>
		/// Base settings are copied first; the typed settings are copied only when source is a
		/// ResourceNavigatorTokensProperties, otherwise only base.Assign runs.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			ResourceNavigatorTokensProperties sourceProperties = source as ResourceNavigatorTokensProperties;
			if (sourceProperties != null) {
				BeginUpdate();
				try {
					ShowExpandButton = sourceProperties.ShowExpandButton;
					ShowResourceColor = sourceProperties.ShowResourceColor;
				}
				finally {
					EndUpdate();
				}
			}
		}
	}
	public class ResourceNavigatorPagerProperties : PropertiesBase {
		public ResourceNavigatorPagerProperties(IPropertiesOwner owner)
			: base(owner) {
		}
		[DefaultValue(true), AutoFormatEnable,
		DescriptionAttribute("Specifies whether the \"First\" and \"Last\" toolbar buttons are enabled."),
NotifyParentProperty(true)]
		public bool EnableFirstLast {
			get { return GetBoolProperty("EnableFirstLast", true); }
			set { ChangeBoolProperty("EnableFirstLast", EnableFirstLast, value); }
		}
		[DefaultValue(true), AutoFormatEnable,
		DescriptionAttribute("Specifies whether the \"PrevPage\" and \"NextPage\" toolbar buttons are enabled."),
		NotifyParentProperty(true)]
		public bool EnablePrevNextPage {
			get { return GetBoolProperty("EnablePrevNextPage", true); }
			set { ChangeBoolProperty("EnablePrevNextPage", EnablePrevNextPage, value); }
		}
		[DefaultValue(true), AutoFormatEnable,
		DescriptionAttribute("Specifies whether the \"Prev\" and \"Next\" toolbar buttons are enabled."),
		NotifyParentProperty(true)]
		public bool EnablePrevNext {
			get { return GetBoolProperty("EnablePrevNext", true); }
			set { ChangeBoolProperty("EnablePrevNext", EnablePrevNext, value); }
		}
		[DefaultValue(true), AutoFormatEnable,
		DescriptionAttribute("Specifies whether the \"Increase\" and \"Decrease\" toolbar buttons are enabled."),
		NotifyParentProperty(true)]
		public bool EnableIncreaseDecrease {
			get { return GetBoolProperty("EnableIncreaseDecrease", true); }
			set { ChangeBoolProperty("EnableIncreaseDecrease", EnableIncreaseDecrease, value); }
		}
		[DefaultValue(true), AutoFormatEnable,
		DescriptionAttribute("Specifies whether the combo box that lists the resources is enabled."),
		NotifyParentProperty(true)]
		public bool EnableResourceComboBox {
			get { return GetBoolProperty("EnableResourceComobBox", true); }
			set { ChangeBoolProperty("EnableResourceComobBox", EnableResourceComboBox, value); }
		}
		/// <summary>
		/// Every pager key defaults to true, so one fixed default is passed to SetBoolProperty; a
		/// new property whose getter defaults to false would need a default parameter like the
		/// tokens version has.
		/// </summary>
		void ChangeBoolProperty(string key, bool oldValue, bool newValue) {
			if (oldValue != newValue) {
				SetBoolProperty(key, true, newValue);
				Changed();
			}
		}
		/// <summary>
		/// The copy order differs from the declaration order; since each setter compares with the
		/// current value, only flags that differ from the source call Changed.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			ResourceNavigatorPagerProperties sourceProperties = source as ResourceNavigatorPagerProperties;
			if (sourceProperties != null) {
				BeginUpdate();
				try {
					EnableFirstLast = sourceProperties.EnableFirstLast;
					EnableIncreaseDecrease = sourceProperties.EnableIncreaseDecrease;
					EnablePrevNext = sourceProperties.EnablePrevNext;
					EnablePrevNextPage = sourceProperties.EnablePrevNextPage;
					EnableResourceComboBox = sourceProperties.EnableResourceComboBox;
				}
				finally {
					EndUpdate();
				}
			}
		}
	}
}
