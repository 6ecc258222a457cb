/*
 * Marker subtype of ImageProperties that lets render code recognize icon-class images by their
 * type.
 */
using DevExpress.Utils;
namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapIconImageProperties : ImageProperties {
        public BootstrapIconImageProperties()
            : base() {
        }
    }
}
