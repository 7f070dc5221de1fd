namespace CreatePurchaseInvoice.SystemService {
    using PostOrderToInvoice.SystemService;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="urn:microsoft-dynamics-schemas/page/powerbifinance")]
    public class powerbifinance {
        private string keyField;
        private int numberField;
        private bool numberFieldSpecified;
        private System.DateTime dateField;
        private bool dateFieldSpecified;
        private bool closed_PeriodField;
        private bool closed_PeriodFieldSpecified;
        private string account_Schedule_NameField;
        private string kPI_CodeField;
        private string kPI_NameField;
        private decimal net_Change_ActualField;
        private bool net_Change_ActualFieldSpecified;
        private decimal balance_at_Date_ActualField;
        private bool balance_at_Date_ActualFieldSpecified;
        public string Key {
            get {
                return this.keyField;
            }
            set {
                this.keyField = value;
            }
        }
        public int Number {
            get {
                return this.numberField;
            }
            set {
                this.numberField = value;
            }
        }
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool NumberSpecified {
            get {
                return this.numberFieldSpecified;
            }
            set {
                this.numberFieldSpecified = value;
            }
        }
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime Date {
            get {
                return this.dateField;
            }
            set {
                this.dateField = value;
            }
        }
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool DateSpecified {
            get {
                return this.dateFieldSpecified;
            }
            set {
                this.dateFieldSpecified = value;
            }
        }
        public bool Closed_Period {
            get {
                return this.closed_PeriodField;
            }
            set {
                this.closed_PeriodField = value;
            }
        }
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Closed_PeriodSpecified {
            get {
                return this.closed_PeriodFieldSpecified;
            }
            set {
                this.closed_PeriodFieldSpecified = value;
            }
        }
        public string Account_Schedule_Name {
            get {
                return this.account_Schedule_NameField;
            }
            set {
                this.account_Schedule_NameField = value;
            }
        }
        public string KPI_Code {
            get {
                return this.kPI_CodeField;
            }
            set {
                this.kPI_CodeField = value;
            }
        }
        public string KPI_Name {
            get {
                return this.kPI_NameField;
            }
            set {
                this.kPI_NameField = value;
            }
        }
        public decimal Net_Change_Actual {
            get {
                return this.net_Change_ActualField;
            }
            set {
                this.net_Change_ActualField = value;
            }
        }
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Net_Change_ActualSpecified {
            get {
                return this.net_Change_ActualFieldSpecified;
            }
            set {
                this.net_Change_ActualFieldSpecified = value;
            }
        }
        public decimal Balance_at_Date_Actual {
            get {
                return this.balance_at_Date_ActualField;
            }
            set {
                this.balance_at_Date_ActualField = value;
            }
        }
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Balance_at_Date_ActualSpecified {
            get {
                return this.balance_at_Date_ActualFieldSpecified;
            }
            set {
                this.balance_at_Date_ActualFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="urn:microsoft-dynamics-schemas/page/powerbifinance")]
    public class powerbifinance_Filter {
        private powerbifinance_Fields fieldField;
        private string criteriaField;
        public powerbifinance_Fields Field {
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

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadCompletedEventHandler(object sender, ReadCompletedEventArgs e);

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1085.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class ReadCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal ReadCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public powerbifinance Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((powerbifinance)(this.results[0]));
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadByRecIdCompletedEventHandler(object sender, ReadByRecIdCompletedEventArgs e);

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1085.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class ReadByRecIdCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal ReadByRecIdCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public powerbifinance Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((powerbifinance)(this.results[0]));
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadMultipleCompletedEventHandler(object sender, ReadMultipleCompletedEventArgs e);

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1085.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class ReadMultipleCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal ReadMultipleCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public powerbifinance[] Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((powerbifinance[])(this.results[0]));
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1085.0")]
    public delegate void IsUpdatedCompletedEventHandler(object sender, IsUpdatedCompletedEventArgs e);

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1085.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class IsUpdatedCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal IsUpdatedCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public bool Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((bool)(this.results[0]));
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1085.0")]
    public delegate void GetRecIdFromKeyCompletedEventHandler(object sender, GetRecIdFromKeyCompletedEventArgs e);

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1085.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetRecIdFromKeyCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal GetRecIdFromKeyCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public string Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((string)(this.results[0]));
            }
        }
    }
}
