using System;
#pragma warning disable 1591
namespace getDocument.SystemService {
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="urn:microsoft-dynamics-schemas/page/incomingdocumentfiles")]
    public enum IncomingDocumentFiles_Fields {
        Name,
        File_Extension,
        Type,
        Created_Date_Time,
        Created_By_User_Name,
    }
}
#pragma warning restore 1591
