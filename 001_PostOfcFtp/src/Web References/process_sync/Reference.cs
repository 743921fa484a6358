using System.ComponentModel;
using System.Diagnostics;
using System.Web.Services;
using System.Web.Services.Description;
using System.Web.Services.Protocols;

namespace PostOfcFtp.process_sync {
    /// <summary>
    /// Client of the back-end web service: document/literal SOAP in the http://tempuri.org/
    /// namespace, at the address that the PostOfcFtp_process_sync_WebService setting holds.
    /// </summary>
    [DebuggerStepThrough, DesignerCategory("code")]
    [WebServiceBinding(Name = "WebServiceSoap", Namespace = "http://tempuri.org/")]
    public partial class WebService : SoapHttpClientProtocol
    {

        public WebService()
        {
            this.Url = My.MySettingsProperty.Settings.PostOfcFtp_process_sync_WebService;
        }

        /// <summary>
        /// Sends one step of an accounts upload: stage "1" opens it, "2" carries a batch in data,
        /// "3" ends it. Returns the service's answer.
        /// </summary>
        [SoapDocumentMethod("http://tempuri.org/UpdateAccountsDataHttp", RequestNamespace = "http://tempuri.org/", ResponseNamespace = "http://tempuri.org/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public string UpdateAccountsDataHttp(string code, string keyword, string data, string stage)
        {
            object[] results = this.Invoke("UpdateAccountsDataHttp", new object[] { code, keyword, data, stage });
            return (string)results[0];
        }

        /// <summary>
        /// Sends one step of a deposits upload, in the same stages as UpdateAccountsDataHttp.
        /// </summary>
        [SoapDocumentMethod("http://tempuri.org/UpdateDepositssDataHttp", RequestNamespace = "http://tempuri.org/", ResponseNamespace = "http://tempuri.org/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public string UpdateDepositssDataHttp(string code, string keyword, string data, string stage)
        {
            object[] results = this.Invoke("UpdateDepositssDataHttp", new object[] { code, keyword, data, stage });
            return (string)results[0];
        }
    }
}
