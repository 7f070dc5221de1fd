#pragma warning disable 1591

namespace getDocument.SystemService {
    using System.Xml.Serialization;
    
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1085.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="Create_Purchase_Invoice_Binding", Namespace="urn:microsoft-dynamics-schemas/page/create_purchase_invoice")]
    public partial class Create_Purchase_Invoice_Binding : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:microsoft-dynamics-schemas/page/create_purchase_invoice:Read", RequestNamespace="urn:microsoft-dynamics-schemas/page/create_purchase_invoice", ResponseElementName="Read_Result", ResponseNamespace="urn:microsoft-dynamics-schemas/page/create_purchase_invoice", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute("Create_Purchase_Invoice")]
        public Create_Purchase_Invoice Read(string No) {
            object[] results = this.Invoke("Read", new object[] {
                        No});
            return ((Create_Purchase_Invoice)(results[0]));
        }
    }
}

#pragma warning restore 1591
