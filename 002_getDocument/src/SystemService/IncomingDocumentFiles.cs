using System;
#pragma warning disable 1591
namespace getDocument.SystemService {
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="urn:microsoft-dynamics-schemas/page/incomingdocumentfiles")]
    public class IncomingDocumentFiles_Filter {
        private IncomingDocumentFiles_Fields fieldField;
        private string criteriaField;
        public IncomingDocumentFiles_Fields Field {
            get {
                return this.fieldField;
            }
            set {
                this.fieldField = value;
            }
        }
        public string Criteria {
            get {
                return this.criteriaField;
            }
            set {
                this.criteriaField = value;
            }
        }
    }
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="urn:microsoft-dynamics-schemas/page/incomingdocumentfiles")]
    public class IncomingDocumentFiles {
        private string keyField;
        private string nameField;
        private string file_ExtensionField;
        private Type1 typeField;
        private bool typeFieldSpecified;
        private System.DateTime created_Date_TimeField;
        private bool created_Date_TimeFieldSpecified;
        private string created_By_User_NameField;
        public string Key {
            get {
                return this.keyField;
            }
            set {
                this.keyField = value;
            }
        }
        public string Name {
            get {
                return this.nameField;
            }
            set {
                this.nameField = value;
            }
        }
        public string File_Extension {
            get {
                return this.file_ExtensionField;
            }
            set {
                this.file_ExtensionField = value;
            }
        }
        public Type1 Type {
            get {
                return this.typeField;
            }
            set {
                this.typeField = value;
            }
        }
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool TypeSpecified {
            get {
                return this.typeFieldSpecified;
            }
            set {
                this.typeFieldSpecified = value;
            }
        }
        public System.DateTime Created_Date_Time {
            get {
                return this.created_Date_TimeField;
            }
            set {
                this.created_Date_TimeField = value;
            }
        }
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Created_Date_TimeSpecified {
            get {
                return this.created_Date_TimeFieldSpecified;
            }
            set {
                this.created_Date_TimeFieldSpecified = value;
            }
        }
        public string Created_By_User_Name {
            get {
                return this.created_By_User_NameField;
            }
            set {
                this.created_By_User_NameField = value;
            }
        }
    }
}
#pragma warning restore 1591
