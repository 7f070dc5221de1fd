namespace PostOrderToInvoice.SystemService {
    using System.Diagnostics;
    using System.Xml.Serialization;
    using System;
    using System.Web.Services.Protocols;
    using System.Xml.Schema;
    
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="urn:microsoft-dynamics-schemas/page/purchaseorder")]
    public class Purchase_Order_Line {
        
        private string keyField;
        
        private Type2 typeField;
        
        private bool typeFieldSpecified;
        
        private string noField;
        
        private string cross_Reference_NoField;
        
        private string iC_Partner_CodeField;
        
        private IC_Partner_Ref_Type1 iC_Partner_Ref_TypeField;
        
        private bool iC_Partner_Ref_TypeFieldSpecified;
        
        private string iC_Partner_ReferenceField;
        
        private string variant_CodeField;
        
        private bool nonstockField;
        
        private bool nonstockFieldSpecified;
        
        private string vAT_Bus_Posting_GroupField;
        
        private string vAT_Prod_Posting_GroupField;
        
        private string descriptionField;
        
        private bool drop_ShipmentField;
        
        private bool drop_ShipmentFieldSpecified;
        
        private string return_Reason_CodeField;
        
        private string location_CodeField;
        
        private string bin_CodeField;
        
        private decimal quantityField;
        
        private bool quantityFieldSpecified;
        
        private decimal reserved_QuantityField;
        
        private bool reserved_QuantityFieldSpecified;
        
        private decimal job_Remaining_QtyField;
        
        private bool job_Remaining_QtyFieldSpecified;
        
        private string unit_of_Measure_CodeField;
        
        private string unit_of_MeasureField;
        
        private decimal direct_Unit_CostField;
        
        private bool direct_Unit_CostFieldSpecified;
        
        private decimal indirect_Cost_PercentField;
        
        private bool indirect_Cost_PercentFieldSpecified;
        
        private decimal unit_Cost_LCYField;
        
        private bool unit_Cost_LCYFieldSpecified;
        
        private decimal unit_Price_LCYField;
        
        private bool unit_Price_LCYFieldSpecified;
        
        private decimal line_AmountField;
        
        private bool line_AmountFieldSpecified;
        
        private decimal line_Discount_PercentField;
        
        private bool line_Discount_PercentFieldSpecified;
        
        private decimal line_Discount_AmountField;
        
        private bool line_Discount_AmountFieldSpecified;
        
        private decimal prepayment_PercentField;
        
        private bool prepayment_PercentFieldSpecified;
        
        private decimal prepmt_Line_AmountField;
        
        private bool prepmt_Line_AmountFieldSpecified;
        
        private decimal prepmt_Amt_InvField;
        
        private bool prepmt_Amt_InvFieldSpecified;
        
        private bool allow_Invoice_DiscField;
        
        private bool allow_Invoice_DiscFieldSpecified;
        
        private decimal inv_Discount_AmountField;
        
        private bool inv_Discount_AmountFieldSpecified;
        
        private decimal qty_to_ReceiveField;
        
        private bool qty_to_ReceiveFieldSpecified;
        
        private decimal quantity_ReceivedField;
        
        private bool quantity_ReceivedFieldSpecified;
        
        private decimal qty_to_InvoiceField;
        
        private bool qty_to_InvoiceFieldSpecified;
        
        private decimal quantity_InvoicedField;
        
        private bool quantity_InvoicedFieldSpecified;
        
        private decimal prepmt_Amt_to_DeductField;
        
        private bool prepmt_Amt_to_DeductFieldSpecified;
        
        private decimal prepmt_Amt_DeductedField;
        
        private bool prepmt_Amt_DeductedFieldSpecified;
        
        private bool allow_Item_Charge_AssignmentField;
        
        private bool allow_Item_Charge_AssignmentFieldSpecified;
        
        private decimal qty_to_AssignField;
        
        private bool qty_to_AssignFieldSpecified;
        
        private decimal qty_AssignedField;
        
        private bool qty_AssignedFieldSpecified;
        
        private string job_NoField;
        
        private string job_Task_NoField;
        
        private int job_Planning_Line_NoField;
        
        private bool job_Planning_Line_NoFieldSpecified;
        
        private Job_Line_Type job_Line_TypeField;
        
        private bool job_Line_TypeFieldSpecified;
        
        private decimal job_Unit_PriceField;
        
        private bool job_Unit_PriceFieldSpecified;
        
        private decimal job_Line_AmountField;
        
        private bool job_Line_AmountFieldSpecified;
        
        private decimal job_Line_Discount_AmountField;
        
        private bool job_Line_Discount_AmountFieldSpecified;
        
        private decimal job_Line_Discount_PercentField;
        
        private bool job_Line_Discount_PercentFieldSpecified;
        
        private decimal job_Total_PriceField;
        
        private bool job_Total_PriceFieldSpecified;
        
        private decimal job_Unit_Price_LCYField;
        
        private bool job_Unit_Price_LCYFieldSpecified;
        
        private decimal job_Total_Price_LCYField;
        
        private bool job_Total_Price_LCYFieldSpecified;
        
        private decimal job_Line_Amount_LCYField;
        
        private bool job_Line_Amount_LCYFieldSpecified;
        
        private decimal job_Line_Disc_Amount_LCYField;
        
        private bool job_Line_Disc_Amount_LCYFieldSpecified;
        
        private System.DateTime requested_Receipt_DateField;
        
        private bool requested_Receipt_DateFieldSpecified;
        
        private System.DateTime promised_Receipt_DateField;
        
        private bool promised_Receipt_DateFieldSpecified;
        
        private System.DateTime planned_Receipt_DateField;
        
        private bool planned_Receipt_DateFieldSpecified;
        
        private System.DateTime expected_Receipt_DateField;
        
        private bool expected_Receipt_DateFieldSpecified;
        
        private System.DateTime order_DateField;
        
        private bool order_DateFieldSpecified;
        
        private string lead_Time_CalculationField;
        
        private Planning_Flexibility planning_FlexibilityField;
        
        private bool planning_FlexibilityFieldSpecified;
        
        private string prod_Order_NoField;
        
        private int prod_Order_Line_NoField;
        
        private bool prod_Order_Line_NoFieldSpecified;
        
        private string operation_NoField;
        
        private string work_Center_NoField;
        
        private bool finishedField;
        
        private bool finishedFieldSpecified;
        
        private decimal whse_Outstanding_Qty_BaseField;
        
        private bool whse_Outstanding_Qty_BaseFieldSpecified;
        
        private string inbound_Whse_Handling_TimeField;
        
        private string blanket_Order_NoField;
        
        private int blanket_Order_Line_NoField;
        
        private bool blanket_Order_Line_NoFieldSpecified;
        
        private int appl_to_Item_EntryField;
        
        private bool appl_to_Item_EntryFieldSpecified;
        
        private string deferral_CodeField;
        
        private string shortcut_Dimension_1_CodeField;
        
        private string shortcut_Dimension_2_CodeField;
        
        private string shortcutDimCode3Field;
        
        private string shortcutDimCode4Field;
        
        private string shortcutDimCode5Field;
        
        private string shortcutDimCode6Field;
        
        private string shortcutDimCode7Field;
        
        private string shortcutDimCode8Field;

        private string document_NoField;         
        
        private int line_NoField;
        
        private bool line_NoFieldSpecified;
        
        private decimal invoice_Discount_AmountField;
        
        private bool invoice_Discount_AmountFieldSpecified;
        
        private decimal invoice_Disc_PctField;
        
        private bool invoice_Disc_PctFieldSpecified;
        
        private decimal total_Amount_Excl_VATField;
        
        private bool total_Amount_Excl_VATFieldSpecified;
        
        private decimal total_VAT_AmountField;
        
        private bool total_VAT_AmountFieldSpecified;
        
        private decimal total_Amount_Incl_VATField;
        
        private bool total_Amount_Incl_VATFieldSpecified;
        
        private string refreshTotalsField;
        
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
        public Type2 Type {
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
        public string Cross_Reference_No {
            get {
                return this.cross_Reference_NoField;
            }
            set {
                this.cross_Reference_NoField = value;
            }
        }
        
        /// <remarks/>
        public string IC_Partner_Code {
            get {
                return this.iC_Partner_CodeField;
            }
            set {
                this.iC_Partner_CodeField = value;
            }
        }
        
        /// <remarks/>
        public IC_Partner_Ref_Type1 IC_Partner_Ref_Type {
            get {
                return this.iC_Partner_Ref_TypeField;
            }
            set {
                this.iC_Partner_Ref_TypeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool IC_Partner_Ref_TypeSpecified {
            get {
                return this.iC_Partner_Ref_TypeFieldSpecified;
            }
            set {
                this.iC_Partner_Ref_TypeFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public string IC_Partner_Reference {
            get {
                return this.iC_Partner_ReferenceField;
            }
            set {
                this.iC_Partner_ReferenceField = value;
            }
        }
        
        /// <remarks/>
        public string Variant_Code {
            get {
                return this.variant_CodeField;
            }
            set {
                this.variant_CodeField = value;
            }
        }
        
        /// <remarks/>
        public bool Nonstock {
            get {
                return this.nonstockField;
            }
            set {
                this.nonstockField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool NonstockSpecified {
            get {
                return this.nonstockFieldSpecified;
            }
            set {
                this.nonstockFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public string VAT_Bus_Posting_Group {
            get {
                return this.vAT_Bus_Posting_GroupField;
            }
            set {
                this.vAT_Bus_Posting_GroupField = value;
            }
        }
        
        /// <remarks/>
        public string VAT_Prod_Posting_Group {
            get {
                return this.vAT_Prod_Posting_GroupField;
            }
            set {
                this.vAT_Prod_Posting_GroupField = value;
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
        public bool Drop_Shipment {
            get {
                return this.drop_ShipmentField;
            }
            set {
                this.drop_ShipmentField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Drop_ShipmentSpecified {
            get {
                return this.drop_ShipmentFieldSpecified;
            }
            set {
                this.drop_ShipmentFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public string Return_Reason_Code {
            get {
                return this.return_Reason_CodeField;
            }
            set {
                this.return_Reason_CodeField = value;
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
        public string Bin_Code {
            get {
                return this.bin_CodeField;
            }
            set {
                this.bin_CodeField = value;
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
        public decimal Reserved_Quantity {
            get {
                return this.reserved_QuantityField;
            }
            set {
                this.reserved_QuantityField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Reserved_QuantitySpecified {
            get {
                return this.reserved_QuantityFieldSpecified;
            }
            set {
                this.reserved_QuantityFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Job_Remaining_Qty {
            get {
                return this.job_Remaining_QtyField;
            }
            set {
                this.job_Remaining_QtyField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Job_Remaining_QtySpecified {
            get {
                return this.job_Remaining_QtyFieldSpecified;
            }
            set {
                this.job_Remaining_QtyFieldSpecified = value;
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
        public string Unit_of_Measure {
            get {
                return this.unit_of_MeasureField;
            }
            set {
                this.unit_of_MeasureField = value;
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
        public decimal Indirect_Cost_Percent {
            get {
                return this.indirect_Cost_PercentField;
            }
            set {
                this.indirect_Cost_PercentField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Indirect_Cost_PercentSpecified {
            get {
                return this.indirect_Cost_PercentFieldSpecified;
            }
            set {
                this.indirect_Cost_PercentFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Unit_Cost_LCY {
            get {
                return this.unit_Cost_LCYField;
            }
            set {
                this.unit_Cost_LCYField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Unit_Cost_LCYSpecified {
            get {
                return this.unit_Cost_LCYFieldSpecified;
            }
            set {
                this.unit_Cost_LCYFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Unit_Price_LCY {
            get {
                return this.unit_Price_LCYField;
            }
            set {
                this.unit_Price_LCYField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Unit_Price_LCYSpecified {
            get {
                return this.unit_Price_LCYFieldSpecified;
            }
            set {
                this.unit_Price_LCYFieldSpecified = value;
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
        public decimal Line_Discount_Percent {
            get {
                return this.line_Discount_PercentField;
            }
            set {
                this.line_Discount_PercentField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Line_Discount_PercentSpecified {
            get {
                return this.line_Discount_PercentFieldSpecified;
            }
            set {
                this.line_Discount_PercentFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Line_Discount_Amount {
            get {
                return this.line_Discount_AmountField;
            }
            set {
                this.line_Discount_AmountField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Line_Discount_AmountSpecified {
            get {
                return this.line_Discount_AmountFieldSpecified;
            }
            set {
                this.line_Discount_AmountFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Prepayment_Percent {
            get {
                return this.prepayment_PercentField;
            }
            set {
                this.prepayment_PercentField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Prepayment_PercentSpecified {
            get {
                return this.prepayment_PercentFieldSpecified;
            }
            set {
                this.prepayment_PercentFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Prepmt_Line_Amount {
            get {
                return this.prepmt_Line_AmountField;
            }
            set {
                this.prepmt_Line_AmountField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Prepmt_Line_AmountSpecified {
            get {
                return this.prepmt_Line_AmountFieldSpecified;
            }
            set {
                this.prepmt_Line_AmountFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Prepmt_Amt_Inv {
            get {
                return this.prepmt_Amt_InvField;
            }
            set {
                this.prepmt_Amt_InvField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Prepmt_Amt_InvSpecified {
            get {
                return this.prepmt_Amt_InvFieldSpecified;
            }
            set {
                this.prepmt_Amt_InvFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public bool Allow_Invoice_Disc {
            get {
                return this.allow_Invoice_DiscField;
            }
            set {
                this.allow_Invoice_DiscField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Allow_Invoice_DiscSpecified {
            get {
                return this.allow_Invoice_DiscFieldSpecified;
            }
            set {
                this.allow_Invoice_DiscFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Inv_Discount_Amount {
            get {
                return this.inv_Discount_AmountField;
            }
            set {
                this.inv_Discount_AmountField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Inv_Discount_AmountSpecified {
            get {
                return this.inv_Discount_AmountFieldSpecified;
            }
            set {
                this.inv_Discount_AmountFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Qty_to_Receive {
            get {
                return this.qty_to_ReceiveField;
            }
            set {
                this.qty_to_ReceiveField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Qty_to_ReceiveSpecified {
            get {
                return this.qty_to_ReceiveFieldSpecified;
            }
            set {
                this.qty_to_ReceiveFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Quantity_Received {
            get {
                return this.quantity_ReceivedField;
            }
            set {
                this.quantity_ReceivedField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Quantity_ReceivedSpecified {
            get {
                return this.quantity_ReceivedFieldSpecified;
            }
            set {
                this.quantity_ReceivedFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Qty_to_Invoice {
            get {
                return this.qty_to_InvoiceField;
            }
            set {
                this.qty_to_InvoiceField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Qty_to_InvoiceSpecified {
            get {
                return this.qty_to_InvoiceFieldSpecified;
            }
            set {
                this.qty_to_InvoiceFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Quantity_Invoiced {
            get {
                return this.quantity_InvoicedField;
            }
            set {
                this.quantity_InvoicedField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Quantity_InvoicedSpecified {
            get {
                return this.quantity_InvoicedFieldSpecified;
            }
            set {
                this.quantity_InvoicedFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Prepmt_Amt_to_Deduct {
            get {
                return this.prepmt_Amt_to_DeductField;
            }
            set {
                this.prepmt_Amt_to_DeductField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Prepmt_Amt_to_DeductSpecified {
            get {
                return this.prepmt_Amt_to_DeductFieldSpecified;
            }
            set {
                this.prepmt_Amt_to_DeductFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Prepmt_Amt_Deducted {
            get {
                return this.prepmt_Amt_DeductedField;
            }
            set {
                this.prepmt_Amt_DeductedField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Prepmt_Amt_DeductedSpecified {
            get {
                return this.prepmt_Amt_DeductedFieldSpecified;
            }
            set {
                this.prepmt_Amt_DeductedFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public bool Allow_Item_Charge_Assignment {
            get {
                return this.allow_Item_Charge_AssignmentField;
            }
            set {
                this.allow_Item_Charge_AssignmentField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Allow_Item_Charge_AssignmentSpecified {
            get {
                return this.allow_Item_Charge_AssignmentFieldSpecified;
            }
            set {
                this.allow_Item_Charge_AssignmentFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Qty_to_Assign {
            get {
                return this.qty_to_AssignField;
            }
            set {
                this.qty_to_AssignField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Qty_to_AssignSpecified {
            get {
                return this.qty_to_AssignFieldSpecified;
            }
            set {
                this.qty_to_AssignFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Qty_Assigned {
            get {
                return this.qty_AssignedField;
            }
            set {
                this.qty_AssignedField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Qty_AssignedSpecified {
            get {
                return this.qty_AssignedFieldSpecified;
            }
            set {
                this.qty_AssignedFieldSpecified = value;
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
        public int Job_Planning_Line_No {
            get {
                return this.job_Planning_Line_NoField;
            }
            set {
                this.job_Planning_Line_NoField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Job_Planning_Line_NoSpecified {
            get {
                return this.job_Planning_Line_NoFieldSpecified;
            }
            set {
                this.job_Planning_Line_NoFieldSpecified = value;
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
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Job_Line_TypeSpecified {
            get {
                return this.job_Line_TypeFieldSpecified;
            }
            set {
                this.job_Line_TypeFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Job_Unit_Price {
            get {
                return this.job_Unit_PriceField;
            }
            set {
                this.job_Unit_PriceField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Job_Unit_PriceSpecified {
            get {
                return this.job_Unit_PriceFieldSpecified;
            }
            set {
                this.job_Unit_PriceFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Job_Line_Amount {
            get {
                return this.job_Line_AmountField;
            }
            set {
                this.job_Line_AmountField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Job_Line_AmountSpecified {
            get {
                return this.job_Line_AmountFieldSpecified;
            }
            set {
                this.job_Line_AmountFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Job_Line_Discount_Amount {
            get {
                return this.job_Line_Discount_AmountField;
            }
            set {
                this.job_Line_Discount_AmountField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Job_Line_Discount_AmountSpecified {
            get {
                return this.job_Line_Discount_AmountFieldSpecified;
            }
            set {
                this.job_Line_Discount_AmountFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Job_Line_Discount_Percent {
            get {
                return this.job_Line_Discount_PercentField;
            }
            set {
                this.job_Line_Discount_PercentField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Job_Line_Discount_PercentSpecified {
            get {
                return this.job_Line_Discount_PercentFieldSpecified;
            }
            set {
                this.job_Line_Discount_PercentFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Job_Total_Price {
            get {
                return this.job_Total_PriceField;
            }
            set {
                this.job_Total_PriceField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Job_Total_PriceSpecified {
            get {
                return this.job_Total_PriceFieldSpecified;
            }
            set {
                this.job_Total_PriceFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Job_Unit_Price_LCY {
            get {
                return this.job_Unit_Price_LCYField;
            }
            set {
                this.job_Unit_Price_LCYField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Job_Unit_Price_LCYSpecified {
            get {
                return this.job_Unit_Price_LCYFieldSpecified;
            }
            set {
                this.job_Unit_Price_LCYFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Job_Total_Price_LCY {
            get {
                return this.job_Total_Price_LCYField;
            }
            set {
                this.job_Total_Price_LCYField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Job_Total_Price_LCYSpecified {
            get {
                return this.job_Total_Price_LCYFieldSpecified;
            }
            set {
                this.job_Total_Price_LCYFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Job_Line_Amount_LCY {
            get {
                return this.job_Line_Amount_LCYField;
            }
            set {
                this.job_Line_Amount_LCYField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Job_Line_Amount_LCYSpecified {
            get {
                return this.job_Line_Amount_LCYFieldSpecified;
            }
            set {
                this.job_Line_Amount_LCYFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Job_Line_Disc_Amount_LCY {
            get {
                return this.job_Line_Disc_Amount_LCYField;
            }
            set {
                this.job_Line_Disc_Amount_LCYField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Job_Line_Disc_Amount_LCYSpecified {
            get {
                return this.job_Line_Disc_Amount_LCYFieldSpecified;
            }
            set {
                this.job_Line_Disc_Amount_LCYFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime Requested_Receipt_Date {
            get {
                return this.requested_Receipt_DateField;
            }
            set {
                this.requested_Receipt_DateField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Requested_Receipt_DateSpecified {
            get {
                return this.requested_Receipt_DateFieldSpecified;
            }
            set {
                this.requested_Receipt_DateFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime Promised_Receipt_Date {
            get {
                return this.promised_Receipt_DateField;
            }
            set {
                this.promised_Receipt_DateField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Promised_Receipt_DateSpecified {
            get {
                return this.promised_Receipt_DateFieldSpecified;
            }
            set {
                this.promised_Receipt_DateFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime Planned_Receipt_Date {
            get {
                return this.planned_Receipt_DateField;
            }
            set {
                this.planned_Receipt_DateField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Planned_Receipt_DateSpecified {
            get {
                return this.planned_Receipt_DateFieldSpecified;
            }
            set {
                this.planned_Receipt_DateFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime Expected_Receipt_Date {
            get {
                return this.expected_Receipt_DateField;
            }
            set {
                this.expected_Receipt_DateField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Expected_Receipt_DateSpecified {
            get {
                return this.expected_Receipt_DateFieldSpecified;
            }
            set {
                this.expected_Receipt_DateFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime Order_Date {
            get {
                return this.order_DateField;
            }
            set {
                this.order_DateField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Order_DateSpecified {
            get {
                return this.order_DateFieldSpecified;
            }
            set {
                this.order_DateFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public string Lead_Time_Calculation {
            get {
                return this.lead_Time_CalculationField;
            }
            set {
                this.lead_Time_CalculationField = value;
            }
        }
        
        /// <remarks/>
        public Planning_Flexibility Planning_Flexibility {
            get {
                return this.planning_FlexibilityField;
            }
            set {
                this.planning_FlexibilityField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Planning_FlexibilitySpecified {
            get {
                return this.planning_FlexibilityFieldSpecified;
            }
            set {
                this.planning_FlexibilityFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public string Prod_Order_No {
            get {
                return this.prod_Order_NoField;
            }
            set {
                this.prod_Order_NoField = value;
            }
        }
        
        /// <remarks/>
        public int Prod_Order_Line_No {
            get {
                return this.prod_Order_Line_NoField;
            }
            set {
                this.prod_Order_Line_NoField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Prod_Order_Line_NoSpecified {
            get {
                return this.prod_Order_Line_NoFieldSpecified;
            }
            set {
                this.prod_Order_Line_NoFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public string Operation_No {
            get {
                return this.operation_NoField;
            }
            set {
                this.operation_NoField = value;
            }
        }
        
        /// <remarks/>
        public string Work_Center_No {
            get {
                return this.work_Center_NoField;
            }
            set {
                this.work_Center_NoField = value;
            }
        }
        
        /// <remarks/>
        public bool Finished {
            get {
                return this.finishedField;
            }
            set {
                this.finishedField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool FinishedSpecified {
            get {
                return this.finishedFieldSpecified;
            }
            set {
                this.finishedFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Whse_Outstanding_Qty_Base {
            get {
                return this.whse_Outstanding_Qty_BaseField;
            }
            set {
                this.whse_Outstanding_Qty_BaseField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Whse_Outstanding_Qty_BaseSpecified {
            get {
                return this.whse_Outstanding_Qty_BaseFieldSpecified;
            }
            set {
                this.whse_Outstanding_Qty_BaseFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public string Inbound_Whse_Handling_Time {
            get {
                return this.inbound_Whse_Handling_TimeField;
            }
            set {
                this.inbound_Whse_Handling_TimeField = value;
            }
        }
        
        /// <remarks/>
        public string Blanket_Order_No {
            get {
                return this.blanket_Order_NoField;
            }
            set {
                this.blanket_Order_NoField = value;
            }
        }
        
        /// <remarks/>
        public int Blanket_Order_Line_No {
            get {
                return this.blanket_Order_Line_NoField;
            }
            set {
                this.blanket_Order_Line_NoField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Blanket_Order_Line_NoSpecified {
            get {
                return this.blanket_Order_Line_NoFieldSpecified;
            }
            set {
                this.blanket_Order_Line_NoFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public int Appl_to_Item_Entry {
            get {
                return this.appl_to_Item_EntryField;
            }
            set {
                this.appl_to_Item_EntryField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Appl_to_Item_EntrySpecified {
            get {
                return this.appl_to_Item_EntryFieldSpecified;
            }
            set {
                this.appl_to_Item_EntryFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public string Deferral_Code {
            get {
                return this.deferral_CodeField;
            }
            set {
                this.deferral_CodeField = value;
            }
        }
        
        /// <remarks/>
        public string Shortcut_Dimension_1_Code {
            get {
                return this.shortcut_Dimension_1_CodeField;
            }
            set {
                this.shortcut_Dimension_1_CodeField = value;
            }
        }
        
        /// <remarks/>
        public string Shortcut_Dimension_2_Code {
            get {
                return this.shortcut_Dimension_2_CodeField;
            }
            set {
                this.shortcut_Dimension_2_CodeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("ShortcutDimCode[3]")]
        public string ShortcutDimCode3 {
            get {
                return this.shortcutDimCode3Field;
            }
            set {
                this.shortcutDimCode3Field = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("ShortcutDimCode[4]")]
        public string ShortcutDimCode4 {
            get {
                return this.shortcutDimCode4Field;
            }
            set {
                this.shortcutDimCode4Field = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("ShortcutDimCode[5]")]
        public string ShortcutDimCode5 {
            get {
                return this.shortcutDimCode5Field;
            }
            set {
                this.shortcutDimCode5Field = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("ShortcutDimCode[6]")]
        public string ShortcutDimCode6 {
            get {
                return this.shortcutDimCode6Field;
            }
            set {
                this.shortcutDimCode6Field = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("ShortcutDimCode[7]")]
        public string ShortcutDimCode7 {
            get {
                return this.shortcutDimCode7Field;
            }
            set {
                this.shortcutDimCode7Field = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("ShortcutDimCode[8]")]
        public string ShortcutDimCode8 {
            get {
                return this.shortcutDimCode8Field;
            }
            set {
                this.shortcutDimCode8Field = value;
            }
        }
        
        /// <remarks/>
        public string Document_No {
            get {
                return this.document_NoField;
            }
            set {
                this.document_NoField = value;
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
        
        /// <remarks/>
        public decimal Invoice_Discount_Amount {
            get {
                return this.invoice_Discount_AmountField;
            }
            set {
                this.invoice_Discount_AmountField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Invoice_Discount_AmountSpecified {
            get {
                return this.invoice_Discount_AmountFieldSpecified;
            }
            set {
                this.invoice_Discount_AmountFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Invoice_Disc_Pct {
            get {
                return this.invoice_Disc_PctField;
            }
            set {
                this.invoice_Disc_PctField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Invoice_Disc_PctSpecified {
            get {
                return this.invoice_Disc_PctFieldSpecified;
            }
            set {
                this.invoice_Disc_PctFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Total_Amount_Excl_VAT {
            get {
                return this.total_Amount_Excl_VATField;
            }
            set {
                this.total_Amount_Excl_VATField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Total_Amount_Excl_VATSpecified {
            get {
                return this.total_Amount_Excl_VATFieldSpecified;
            }
            set {
                this.total_Amount_Excl_VATFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Total_VAT_Amount {
            get {
                return this.total_VAT_AmountField;
            }
            set {
                this.total_VAT_AmountField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Total_VAT_AmountSpecified {
            get {
                return this.total_VAT_AmountFieldSpecified;
            }
            set {
                this.total_VAT_AmountFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public decimal Total_Amount_Incl_VAT {
            get {
                return this.total_Amount_Incl_VATField;
            }
            set {
                this.total_Amount_Incl_VATField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool Total_Amount_Incl_VATSpecified {
            get {
                return this.total_Amount_Incl_VATFieldSpecified;
            }
            set {
                this.total_Amount_Incl_VATFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public string RefreshTotals {
            get {
                return this.refreshTotalsField;
            }
            set {
                this.refreshTotalsField = value;
            }
        }
    }
}
