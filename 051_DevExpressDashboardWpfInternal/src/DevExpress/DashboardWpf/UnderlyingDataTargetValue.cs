/*
 * Plain holder pairing a dimension identifier with a value, each kept in a private field behind a
 * get/set property.
 */
namespace DevExpress.DashboardWpf {
    public class UnderlyingDataTargetValue {
        string _DimensionId;
        public string DimensionID {
            get { return _DimensionId; }
            set { _DimensionId = value; }
        }
        object _Value;
        public object Value {
            get { return _Value; }
            set { _Value = value; }
        }
    }
}
