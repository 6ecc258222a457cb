/*
 * Builds CSS rules for appointment label colors from a Bootstrap scheduler's storage: each label's
 * color goes to the inherited GetCollectionColorCssRules with the key "alc", along with a rule
 * table whose single "c" entry is that color in hex.
 */
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.XtraScheduler;
using System.Collections;
using System.Drawing;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BoostrapExtractedCssStylesheetHelper : DevExpress.Web.ASPxScheduler.ExtractedCssStylesheetHelper {
        public static Hashtable GetLabelsForeColorCssRules(BootstrapSchedulerStorage storage) {
            return GetCollectionColorCssRules(storage.Appointments.Labels, "alc",
                l => l.GetColor(),
                c => {
                    Hashtable table = new Hashtable();
                    table.Add("c", Web.Internal.ColorUtils.ToHexColor(c));
                    return table;
                });
        }
    }
}
