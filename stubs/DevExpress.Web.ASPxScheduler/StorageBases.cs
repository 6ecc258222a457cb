// Stand-in for the scheduler storage's base pieces that the web Bootstrap scheduler (053) derives from: the collection of
// user-interface objects (labels, statuses) with its item factory and default content, the label/status storage interfaces,
// the appointment storage's base class and the appointments' custom field mappings.
using System.Collections.Generic;
using System.Linq;
using DevExpress.Utils;
using DevExpress.Web.ASPxScheduler;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.XtraScheduler {
    public interface IAppointmentLabelStorage : IEnumerable<IAppointmentLabel> { int Count { get; } }
    public interface IAppointmentStatusStorage : IEnumerable<IAppointmentStatus> { int Count { get; } }

    /// <summary>A list of labels or statuses: makes its items through CreateItemInstance and gets its defaults from
    /// CreateDefaultContent (LoadDefaults puts them in).</summary>
    public abstract class UserInterfaceObjectCollection<T> : DXCollectionBase<T> where T : IUserInterfaceObject {
        /// <summary>A new item (not added) with the captions given; the menu caption defaults to the text.</summary>
        public T CreateItem(object id, string text, string menuCaption) { return CreateItemInstance(id, text ?? string.Empty, menuCaption ?? text ?? string.Empty); }
        protected internal abstract T CreateItemInstance(object id, string text, string menuCaption);
        /// <summary>A collection holding the default items (none here).</summary>
        protected internal virtual UserInterfaceObjectCollection<T> CreateDefaultContent() { return null; }
        /// <summary>Replaces the items with the default ones.</summary>
        public void LoadDefaults() {
            UserInterfaceObjectCollection<T> defaults = CreateDefaultContent();
            Clear();
            if(defaults != null) AddRange(defaults);
        }
        /// <summary>Adds the item; returns its index.</summary>
        public new int Add(T item) { base.Add(item); return Count - 1; }
        /// <summary>The lowest integer id that no item has yet.</summary>
        protected object ProvideDefaultId() {
            int id = 0;
            while(this.Any(item => Equals(item.Id, id))) id++;
            return id;
        }
    }

    /// <summary>The base of a storage's appointments.</summary>
    public abstract class AppointmentStorageBase {
        public abstract int Count { get; }
    }
}

namespace DevExpress.Web.ASPxScheduler {
    /// <summary>An appointment's custom field (Name) read from a data field (Member) of its row.</summary>
    public class ASPxAppointmentCustomFieldMapping {
        public ASPxAppointmentCustomFieldMapping() { }
        public ASPxAppointmentCustomFieldMapping(string name, string member) { Name = name; Member = member; }
        public string Name { get; set; }
        public string Member { get; set; }
    }
    public class ASPxAppointmentCustomFieldMappingCollection : List<ASPxAppointmentCustomFieldMapping> { }
}
