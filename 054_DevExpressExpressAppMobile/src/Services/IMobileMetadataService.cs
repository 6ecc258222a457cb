/*
 * WCF contract that returns app configuration for a data service URL over GET, transforms a posted
 * config template, and returns a log string.
 */
using System.IO;
using System.Security;
using System.ServiceModel;
using System.ServiceModel.Web;

namespace DevExpress.ExpressApp.Mobile.Services {
    [ServiceContract]
    public interface IMobileMetadataService {
        [WebGet]
        [OperationContract]
        Stream AppConfig(string dataServiceUrl);
        [SecurityCritical]
        [OperationContract]
        [WebInvoke]
        Stream PhoneGapConfig(Stream configTemplate);
        [OperationContract]
        [WebGet]
        string Log();
    }
}
