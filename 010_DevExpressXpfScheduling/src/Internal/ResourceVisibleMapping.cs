/*
 * Maps a resource's Visible flag as a boolean property under the fixed name Visible. Reads pass
 * the value through the converter unchanged, and writes convert it to a boolean first.
 */
using DevExpress.XtraScheduler;
namespace DevExpress.Xpf.Scheduling.Internal {
	public class ResourceVisibleMapping : BooleanPropertyMapping {
		public ResourceVisibleMapping() { }
		public override string Name {
			get {
				return "Visible";
			}
			set {
			}
		}
		public override object GetValueCore(object obj) {
			Resource res = (Resource)obj;
			return GetValueViaConverter(res.Visible, res, o => o);
		}
		public override void SetValueCore(object obj, object val) {
			((Resource)obj).Visible = SetValueViaConverter(val, DataContext, o => XtraScheduler.BooleanPropertyMapping.ValueToBoolean((object)o));
		}
	}
}
