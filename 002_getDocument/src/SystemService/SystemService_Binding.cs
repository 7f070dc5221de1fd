#pragma warning disable 1591

namespace getDocument.SystemService {
    using System.Xml.Serialization;
    
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1085.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="SystemService_Binding", Namespace="urn:microsoft-dynamics-schemas/nav/system/")]
    public partial class SystemService_Binding : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:microsoft-dynamics-schemas/nav/system/:Companies", RequestNamespace="urn:microsoft-dynamics-schemas/nav/system/", ResponseElementName="Companies_Result", ResponseNamespace="urn:microsoft-dynamics-schemas/nav/system/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute("return_value")]
        public string[] Companies() {
            object[] results = this.Invoke("Companies", new object[0]);
            return ((string[])(results[0]));
        }
    }
}

#pragma warning restore 1591
