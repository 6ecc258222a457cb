/*
 * Switch editor that adds no settings of its own; its constructor only sets the kind to "switch".
 */
using DevExpress.ExpressApp.DataService;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Security;
using Newtonsoft.Json;
using System;
namespace DevExpress.ExpressApp.Mobile.MobileModel {
    public class Switch : Editor {
        public Switch() {
            this.Type = "switch";
        }
    }
}
