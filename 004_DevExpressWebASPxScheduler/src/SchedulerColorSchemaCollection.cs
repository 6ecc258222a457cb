/*
 * Collection of scheduler color schemas. GetSchema accepts a Color and looks it up through the
 * base overload by its ARGB value. The untyped Add is kept, but its attributes hide it from
 * property grids and code completion.
 */
using System.Drawing;
using DevExpress.Utils;
using DevExpress.XtraScheduler;
using System.Collections.Generic;
using System.ComponentModel;
namespace DevExpress.Web.ASPxScheduler {
	#region SchedulerColorSchemaCollection
	public class SchedulerColorSchemaCollection : SchedulerColorSchemaCollectionBase<SchedulerColorSchema> {
		public virtual SchedulerColorSchema GetSchema(Color color, int index) {
			return GetSchema(color.ToArgb(), index);
		}
		#region Hide List Members
		[Browsable(false), DXBrowsable(false), System.ComponentModel.EditorBrowsable(EditorBrowsableState.Never)]
		public override int Add(object value) {
			return base.Add(value);
		}
		protected override void OnInsertComplete(int index, SchedulerColorSchema value) {
			base.OnInsertComplete(index, value);
		}
		#endregion
	}
	#endregion
}
