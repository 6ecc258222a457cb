/*
 * Holds the resource navigator's settings: a pager group, a token group and a Mode stored in the
 * property state. Five hidden flat booleans read and write the matching pager settings. Assign
 * copies both groups and Mode inside one update batch, and the view state merges the groups with
 * this object's state. ResourceNavigator adds a Visibility setting on top.
 */
namespace DevExpress.Web.ASPxScheduler {
	using System.Web.UI;
	using System.ComponentModel;
	using DevExpress.Utils;
	using DevExpress.Utils.Implementation;
	using DevExpress.Utils.Serializing.Helpers;
	using DevExpress.Web.Internal;
	using DevExpress.XtraScheduler;
	using System.Drawing.Design;

	public class ResourceNavigatorProperties : PropertiesBase {
		public ResourceNavigatorProperties(IPropertiesOwner owner) : base(owner) {
			// Both groups are built through virtual factories here, so a subclass can substitute
			// its own settings types, and neither property is reassigned afterward.
			SettingsPager = CreatePagerSettings(owner);
			SettingsTokens = CreateTokensSettings(owner);
		}
		[
		PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), MergableProperty(false),
		AutoFormatEnable,
		Description("Provides access to the Pager's settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content) ]
		public virtual ResourceNavigatorPagerProperties SettingsPager{
			get; private set;
		}
		[
		PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), MergableProperty(false),
		AutoFormatEnable,
		Description("Provides access to the Token's settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public virtual ResourceNavigatorTokensProperties SettingsTokens {
			get; private set;
		}
		protected virtual ResourceNavigatorTokensProperties CreateTokensSettings(IPropertiesOwner owner) {
			return new ResourceNavigatorTokensProperties(owner);
		}
		protected virtual ResourceNavigatorPagerProperties CreatePagerSettings(IPropertiesOwner owner) {
			return new ResourceNavigatorPagerProperties(owner);
		}
		[
		DefaultValue(true), AutoFormatEnable, Browsable(false),
		NotifyParentProperty(true)]
		public bool EnableFirstLast {
			// Browsable(false) hides these flat properties from the designer, and each one has no
			// storage of its own, so they stay in step with SettingsPager.
			get { return SettingsPager.EnableFirstLast; }
			set { SettingsPager.EnableFirstLast = value; }
		}
		[
		DefaultValue(true), AutoFormatEnable, Browsable(false),
		NotifyParentProperty(true)]
		public bool EnablePrevNextPage {
			get { return SettingsPager.EnablePrevNextPage; }
			set { SettingsPager.EnablePrevNextPage = value; }
		}
		[
		DefaultValue(true), AutoFormatEnable, Browsable(false),
		NotifyParentProperty(true)]
		public bool EnablePrevNext {
			get { return SettingsPager.EnablePrevNext; }
			set { SettingsPager.EnablePrevNext = value; }
		}
		[
		DefaultValue(true), AutoFormatEnable, Browsable(false),
		NotifyParentProperty(true)]
		public bool EnableIncreaseDecrease {
			get { return SettingsPager.EnableIncreaseDecrease; }
			set { SettingsPager.EnableIncreaseDecrease = value; }
		}
		[
		DefaultValue(true), AutoFormatEnable, Browsable(false),
		NotifyParentProperty(true)]
		public bool EnableResourceComboBox {
			get { return SettingsPager.EnableResourceComboBox; }
			set { SettingsPager.EnableResourceComboBox = value; }
		}
		[
		DefaultValue(ResourceNavigatorMode.Pager), AutoFormatEnable,
		NotifyParentProperty(true),
		Description("Specifies the resource navigation mode.")]
		public ResourceNavigatorMode Mode {
			// The stored key is "ResourceNavigatorMode", not "Mode", and the default is Pager, so
			// renaming the property does not move its saved state.
			get { return (ResourceNavigatorMode)GetEnumProperty("ResourceNavigatorMode", ResourceNavigatorMode.Pager); }
			set {
				// Comparing first means assigning the current value never raises Changed.
				if (Mode != value) {
					SetEnumProperty("ResourceNavigatorMode", ResourceNavigatorMode.Pager, value);
					Changed();
				}
			}
		}
		public override void Assign(PropertiesBase source) {
			// For any other PropertiesBase source only the base copy runs, and the groups and Mode
			// are left untouched.
			base.Assign(source);
			ResourceNavigatorProperties resourceNavigatorPropertiesSource = source as ResourceNavigatorProperties;
			if (resourceNavigatorPropertiesSource != null) {
				// The batch groups the two group copies and the Mode set, and the finally block
				// ensures EndUpdate runs even if a copy throws.
				BeginUpdate();
				try {
					SettingsPager.Assign(resourceNavigatorPropertiesSource.SettingsPager);
					SettingsTokens.Assign(resourceNavigatorPropertiesSource.SettingsTokens);
					Mode = resourceNavigatorPropertiesSource.Mode;
				}
				finally {
					EndUpdate();
				}
			}
		}

		protected override IStateManager[] GetStateManagedObjects() {
			// Merging the two groups into this object's list lets their view state be tracked,
			// saved and loaded together with it.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), SettingsPager, SettingsTokens);
		}
	}

	public class ResourceNavigator : ResourceNavigatorProperties {
		public ResourceNavigator(IPropertiesOwner owner) : base(owner) { }
		#region Properties
		[
		DefaultValue(ResourceNavigatorVisibility.Auto),
		Description("Gets or sets the visibility behavior of the Resource Navigator."),
		NotifyParentProperty(true),
		AutoFormatEnable]
		public ResourceNavigatorVisibility Visibility {
			// Stored under the key "Visibility" with Auto as its default, following the same
			// pattern as Mode.
			get { return (ResourceNavigatorVisibility)GetEnumProperty("Visibility", ResourceNavigatorVisibility.Auto); }
			set {
				if (Visibility != value) {
					SetEnumProperty("Visibility", ResourceNavigatorVisibility.Auto, value);
					Changed();
				}
			}
		}
		#endregion
		public override void Assign(PropertiesBase source) {
			// The base copy finishes its update batch first, so a differing Visibility then raises
			// Changed on its own.
			base.Assign(source);
			ResourceNavigator resourceNavigatorSource = source as ResourceNavigator;
			// Visibility is copied only from another ResourceNavigator, and a plain
			// ResourceNavigatorProperties source leaves it unchanged.
			if (resourceNavigatorSource != null) {
				Visibility = resourceNavigatorSource.Visibility;
			}
		}
	}
}
