/*
 * Holds one flag that turns the web scheduler's adaptive behaviour on or off, raising a change
 * notification when it flips. ResetCore sets it to true without calling base.ResetCore. Assign
 * copies it only from another ASPxSchedulerOptionsAdaptivity, inside an update block.
 */
using DevExpress.Utils.Serializing;
using DevExpress.Utils.Controls;
using System.ComponentModel;
namespace DevExpress.Web.ASPxScheduler {
	#region ASPxSchedulerOptionsAdaptivity
	public class ASPxSchedulerOptionsAdaptivity : SchedulerNotificationOptions {
		bool enabled;
		[DefaultValue(true), Description("Specifies whether an adaptive behavior is enabled for the Scheduler.")]
		[XtraSerializableProperty, Localizable(false), NotifyParentProperty(true)]
		[AutoFormatDisable]
		public bool Enabled {
			get { return enabled; }
			set {
				if (enabled == value) return;
				bool oldValue = enabled;
				this.enabled = value;
				OnChanged(new BaseOptionChangedEventArgs("Enabled", oldValue, value));
			}
		}
		protected internal override void ResetCore() {
			this.Enabled = true;
		}
		/// <summary>
		/// BeginUpdate is called before the try, so EndUpdate runs only once BeginUpdate has
		/// returned.
		/// </summary>
		public override void Assign(BaseOptions source) {
			base.Assign(source);
			ASPxSchedulerOptionsAdaptivity src = source as ASPxSchedulerOptionsAdaptivity;
			if (src != null) {
				BeginUpdate();
				try {
					this.Enabled = src.Enabled;
				} finally {
					EndUpdate();
				}
			}
		}
	}
	#endregion
}
