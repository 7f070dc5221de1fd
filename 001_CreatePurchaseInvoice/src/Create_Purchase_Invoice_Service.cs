namespace PostOrderToInvoice.SystemService {
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2558.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="Create_Purchase_Invoice_Binding", Namespace="urn:microsoft-dynamics-schemas/page/create_purchase_invoice")]
    public class Create_Purchase_Invoice_Service : System.Web.Services.Protocols.SoapHttpClientProtocol {

        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:microsoft-dynamics-schemas/page/create_purchase_invoice:Create", RequestNamespace="urn:microsoft-dynamics-schemas/page/create_purchase_invoice", ResponseElementName="Create_Result", ResponseNamespace="urn:microsoft-dynamics-schemas/page/create_purchase_invoice", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public void Create(ref Create_Purchase_Invoice Create_Purchase_Invoice) {
            object[] results = this.Invoke("Create", new object[] {
                        Create_Purchase_Invoice});
            Create_Purchase_Invoice = ((Create_Purchase_Invoice)(results[0]));
        }

        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:microsoft-dynamics-schemas/page/create_purchase_invoice:Update", RequestNamespace="urn:microsoft-dynamics-schemas/page/create_purchase_invoice", ResponseElementName="Update_Result", ResponseNamespace="urn:microsoft-dynamics-schemas/page/create_purchase_invoice", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public void Update(ref Create_Purchase_Invoice Create_Purchase_Invoice) {
            object[] results = this.Invoke("Update", new object[] {
                        Create_Purchase_Invoice});
            Create_Purchase_Invoice = ((Create_Purchase_Invoice)(results[0]));
        }
    }
}
