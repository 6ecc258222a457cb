// Stand-in for the persistence layer's sort descriptions that the framework's office module 013 passes when it reads objects in order.
namespace DevExpress.Xpo.DB {
    public enum SortingDirection { Ascending, Descending }
}

namespace DevExpress.Xpo {
    /// <summary>Sort by a property, ascending or descending.</summary>
    public class SortProperty {
        public SortProperty() { }
        public SortProperty(string propertyName, DB.SortingDirection direction) { PropertyName = propertyName; Direction = direction; }
        public string PropertyName { get; set; }
        public DB.SortingDirection Direction { get; set; }
    }
}
