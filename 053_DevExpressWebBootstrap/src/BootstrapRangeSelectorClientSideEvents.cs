/*
 * Client-side events for the range selector, adding a ValueChanged handler script stored under the
 * ValueChangedEventName key. AddEventNames adds that name to the base list so the new event is
 * listed with the inherited ones.
 */
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap
{
    public class BootstrapRangeSelectorClientSideEvents : BootstrapUIWidgetClientSideEventsBase
    {
        /// <summary>
        /// The property and AddEventNames both use this one key, so renaming it changes both
        /// together.
        /// </summary>
        internal const string ValueChangedEventName = "ValueChanged";

        public BootstrapRangeSelectorClientSideEvents()
            : base()
        {
        }

        [NotifyParentProperty(true)]
        [Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")]
        [DefaultValue("")]
        [LocalizableAttribute(false)]
        [Description("ValueChanged")]
        public string ValueChanged {
            get { return GetEventHandler(ValueChangedEventName); }
            set { SetEventHandler(ValueChangedEventName, value); }
        }

        /// <summary>
        /// The base method runs first, so the inherited names come before ValueChanged in the list.
        /// </summary>
        protected override void AddEventNames(List<string> names)
        {
            base.AddEventNames(names);
            names.Add(ValueChangedEventName);
        }
    }
}
