/*
 * Describes one data point as dimension values keyed by string plus lists of measure and delta
 * IDs, all starting empty. The mouse event args use these lists to filter descriptors and look up
 * axis points.
 */
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.DashboardWpf.Internal {
    public class DataPointInfo {
        public Dictionary<string, IList> DimensionValues { get; private set; }

        public List<string> Measures { get; private set; }
        public List<string> Deltas { get; private set; }

        public DataPointInfo() {
            DimensionValues = new Dictionary<string, IList>();
            Measures = new List<string>();
            Deltas = new List<string>();
        }
    }
}
