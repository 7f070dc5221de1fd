namespace PostOrderToInvoice.SystemService {

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="urn:microsoft-dynamics-schemas/page/create_purchase_invoice")]
    public class Purch_Invoice_Line {
        private string keyField;
        private Type typeField;
        private bool typeFieldSpecified;
        private string noField;
        private string descriptionField;
        private string location_CodeField;
        private decimal quantityField;
        private bool quantityFieldSpecified;
        private string unit_of_Measure_CodeField;
        private decimal direct_Unit_CostField;
        private bool direct_Unit_CostFieldSpecified;
        private decimal line_AmountField;
        private bool line_AmountFieldSpecified;
        private string job_NoField;
        private string job_Task_NoField;
        private Job_Line_Type job_Line_TypeField;
        private int line_NoField;
        private bool line_NoFieldSpecified;

        /// <remarks/>
        public string Key {
            get {
                return this.keyField;
            }
            set {
                this.keyField = value;
            }
        }

        /// <remarks/>
        public Type Type {
            get {
                return this.typeField;
            }
            set {
                this.typeField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool TypeSpecified {
            get {
                return this.typeFieldSpecified;
            }
            set {
                this.typeFieldSpecified = value;
            }
        }

        /// <remarks/>
        public string No {
            get {
                return this.noField;
            }
            set {
                this.noField = value;
            }
        }

        /// <remarks/>
        public string Description {
            get {
                return this.descriptionField;
            }
            set {
                this.descriptionField = value;
            }
        }

        /// <remarks/>
        public string Location_Code {
            get {
                return this.location_CodeField;
            }
            set {
                this.location_CodeField = value;
            }
        }

        /// <remarks/>
        public decimal Quantity {
            get {
                return this.quantityField;
            }
            set {
                this.quantityField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool QuantitySpecified {
            get {
                return this.quantityFieldSpecified;
            }
            set {
                this.quantityFieldSpecified = value;
            }
        }

        /// <remarks/>
        public string Unit_of_Measure_Code {
            get {
                return this.unit_of_Measure_CodeField;
            }
            set {
                this.unit_of_Measure_CodeField = value;
            }
        }

        /// <remarks/>
        public decimal Direct_Unit_Cost {
            get {
                return this.direct_Unit_CostField;
            }
            set {
                this.direct_Unit_CostField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Direct_Unit_CostSpecified {
            get {
                return this.direct_Unit_CostFieldSpecified;
            }
            set {
                this.direct_Unit_CostFieldSpecified = value;
            }
        }

        /// <remarks/>
        public decimal Line_Amount {
            get {
                return this.line_AmountField;
            }
            set {
                this.line_AmountField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Line_AmountSpecified {
            get {
                return this.line_AmountFieldSpecified;
            }
            set {
                this.line_AmountFieldSpecified = value;
            }
        }

        /// <remarks/>
        public string Job_No {
            get {
                return this.job_NoField;
            }
            set {
                this.job_NoField = value;
            }
        }

        /// <remarks/>
        public string Job_Task_No {
            get {
                return this.job_Task_NoField;
            }
            set {
                this.job_Task_NoField = value;
            }
        }

        /// <remarks/>
        public Job_Line_Type Job_Line_Type {
            get {
                return this.job_Line_TypeField;
            }
            set {
                this.job_Line_TypeField = value;
            }
        }

        /// <remarks/>
        public int Line_No {
            get {
                return this.line_NoField;
            }
            set {
                this.line_NoField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Line_NoSpecified {
            get {
                return this.line_NoFieldSpecified;
            }
            set {
                this.line_NoFieldSpecified = value;
            }
        }
    }
}
