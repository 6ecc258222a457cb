/*
 * Exposes a chart data source's integer "Color" value as a read-only WPF Color column named by
 * ColorMember, converting it from ARGB on each read.
 */
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DataAccess.Native.Data;
using System;
using System.Windows.Media;

namespace DevExpress.DashboardWpf.Internal
{
    public class ChartColorXPFPropertyDescriptor : ReadOnlyPropertyDescriptor
    {
        private readonly ChartMultiDimensionalDataSourceBase data;

        public const string ColorMember = "XPFColor";

        public override Type PropertyType
        {
            get { return typeof(Color); }
        }

        public ChartColorXPFPropertyDescriptor(ChartMultiDimensionalDataSourceBase data)
            : base(ColorMember)
        {
            this.data = data;
        }

        public override object GetValue(object component)
        {
            // A missing color stays null. Any other value must be a boxed int, or the cast throws.
            var value = data.Properties["Color"].GetValue(component);
            return value != null ? ColorHelper.FromARGB((int)value) : null;
        }
    }
}
