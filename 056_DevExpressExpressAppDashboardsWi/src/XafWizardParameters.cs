/*
 * Non-persistent domain component holding the data type chosen in the wizard. Setting DataType
 * raises DataTypeChanged only when the new value differs from the old one. The attributes draw the
 * list of choices from DashboardDataTypeConverter and post each edit at once, so the page hears of
 * the change immediately.
 */
namespace DevExpress.ExpressApp.Dashboards.Win {
    using System;
    using System.ComponentModel;
    using DevExpress.ExpressApp.DC;
    using DevExpress.Persistent.Base;

    [DomainComponent]
    public class XafWizardParameters {
        private Type dataType;
        public event EventHandler DataTypeChanged;
        void OnDataTypeChanged() {
            EventHandler dataTypeChanged = DataTypeChanged;
            if(dataTypeChanged != null) { dataTypeChanged(this, EventArgs.Empty); }
        }

        [TypeConverter(typeof(DashboardDataTypeConverter)), ImmediatePostData]
        public Type DataType {
            get {
                return dataType;
            }
            set {
                if(dataType != value) {
                    dataType = value;
                    OnDataTypeChanged();
                }
            }
        }
    }
}
