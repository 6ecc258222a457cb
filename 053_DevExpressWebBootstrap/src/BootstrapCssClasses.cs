/*
 * Holds per-element CSS class names for a Bootstrap control and builds the class strings used for
 * rendering and for the client. The Control entry is forwarded to the owner control's CssClass.
 * Other keys are kept as string properties. Subclasses override hooks that list the keys Assign
 * copies, give a default class per key at construction, and fill classes sent to the client.
 */
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;

namespace DevExpress.Web.Bootstrap
{
    public abstract class BootstrapCssClasses : PropertiesBase
    {
        public const string ControlCssClassKey = "Control";

        public const string DesignModeSystemCssClass = "design";
        public const string ImageSystemCssClass = "image";
        public const string DefaultCursorCssClassName = "dxbs-defc";

        /// <summary>
        /// Filled once in the constructor by PopulateDefaultCssClasses; keys without an entry read
        /// as empty.
        /// </summary>
        private Dictionary<string, string> defaultCssClasses = new Dictionary<string, string>();

        public BootstrapCssClasses(ASPxWebControl control)
            : this(control, control) {
        }
        protected BootstrapCssClasses(IPropertiesOwner owner, ASPxWebControl ownerControl) : base(owner) {
            this.OwnerControl = ownerControl;
            // This virtual hook runs during base construction, so an override cannot rely on a
            // subclass constructor body having run.
            this.PopulateDefaultCssClasses(this.defaultCssClasses);
        }
        protected ASPxWebControl OwnerControl { get; private set; }
        protected string GetCssClass(string key) {
            return GetStringProperty(key, string.Empty);
        }
        protected void SetCssClass(string key, string value) {
            SetStringProperty(key, string.Empty, value);
        }
        protected internal string GetDefaultCssClass(string key) {
            // A missing key and a null entry both give an empty string.
            if (!defaultCssClasses.ContainsKey(key) || defaultCssClasses[key] == null)
                return string.Empty;
            return defaultCssClasses[key];
        }
        /// <summary>
        /// Assign copies only keys listed by both instances, and it skips Control here because
        /// Control is copied through the owner control.
        /// </summary>
        protected virtual void PopulateCssClassesList(List<string> list) {
            list.Add(ControlCssClassKey);
        }
        protected List<string> GetCssClassesList() {
            List<string> list = new List<string>();
            PopulateCssClassesList(list);
            return list;
        }
        protected virtual void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
        }

        [
        Description("Gets or sets the name of a CSS class applied to the control's root element."),
        LocalizableAttribute(false),
        NotifyParentProperty(true),
        DefaultValue(""),
        AutoFormatEnable()
        ]
        public virtual string Control {
            get { return ControlInternal; }
            set { ControlInternal = value; }
        }

        protected string ControlInternal {
            // With no owner control, reads give empty and writes are dropped.
            get { return OwnerControl != null ? OwnerControl.CssClass : string.Empty; }
            set {
                if (OwnerControl != null)
                    OwnerControl.CssClass = value;
            }
        }

        protected string ControlDesignMode {
            // Yields the design class only while the owner control is in design mode.
            get { return OwnerControl == null || !OwnerControl.DesignMode ? string.Empty : DesignModeSystemCssClass; }
        }

        public override void Assign(PropertiesBase source) {
            BootstrapCssClasses sourceInstance = source as BootstrapCssClasses;
            if (sourceInstance != null) {
                // Control lives on the owner control's CssClass, so it is copied directly rather
                // than in the key loop.
                Control = sourceInstance.Control;
                var sourceCssKeys = sourceInstance.GetCssClassesList();
                var currentCssKeys = GetCssClassesList();
                // Only keys known to both instances are copied, so a key present on just one side
                // is left unchanged.
                foreach (string key in currentCssKeys.Where((item) => (item != ControlCssClassKey) && sourceCssKeys.Contains(item)))
                    SetCssClass(key, sourceInstance.GetCssClass(key));
            }
        }

        protected internal string GetCssClassForRender(string key) {
            return GetCssClassForRender(key, false, true);
        }
        protected internal virtual string GetControlCssClassForRender() {
            return GetCssClassForRender(ControlCssClassKey, true, true);
        }
        protected internal string GetControlCssClassForRender(string key) {
            return GetCssClassForRender(key, true, true);
        }
        protected internal string GetIconCssClassForRender(string key) {
            return GetCssClassForRender(key, false, false);
        }

        /// <summary>
        /// With useWithDefault, or when no user value is set, the default and user classes are
        /// combined, plus the control's CssClass and design class if useControlCssClass is set;
        /// otherwise the user value replaces the default. Example: default btn, user btn-lg,
        /// useWithDefault false returns btn-lg.
        /// </summary>
        protected virtual string GetCssClassForRender(string key, bool useControlCssClass, bool useWithDefault) {
            string defaultKey = GetDefaultCssClass(key);
            string currentKey = GetCssClass(key);
            if (useWithDefault || string.IsNullOrEmpty(currentKey)) {
                List<string> list = new List<string>() { defaultKey, currentKey };
                if (useControlCssClass) {
                    list.Add(this.ControlInternal);
                    list.Add(this.ControlDesignMode);
                }
                return RenderUtils.CombineCssClasses(list.ToArray());
            }
            return currentKey;
        }

        protected internal IDictionary<string, string> GetClientCssClasses() {
            Dictionary<string, string> cssClasses = new Dictionary<string, string>();
            PopulateClientCssClasses(cssClasses);
            // Entries with null or empty values are dropped so only set classes reach the client.
            cssClasses = cssClasses.Where(i => !string.IsNullOrEmpty(i.Value)).ToDictionary(x => x.Key, x => x.Value);
            return cssClasses;
        }
        protected virtual void PopulateClientCssClasses(Dictionary<string, string> dictionary) { }

        protected override void Changed() {
            // Notifies the owner with this instance; without an owner the change is not reported.
            if (Owner != null)
                Owner.Changed(this);
        }
    }
}
