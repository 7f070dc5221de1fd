#pragma warning disable 1591

namespace PostOrderToInvoice.SystemService {
    
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="urn:microsoft-dynamics-schemas/page/salesorder")]
    public enum Reserve {
        
        /// <remarks/>
        Never,
        
        /// <remarks/>
        Optional,
        
        /// <remarks/>
        Always,
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="urn:microsoft-dynamics-schemas/page/salesorder")]
    public enum SalesOrder_Fields {
        
        /// <remarks/>
        No,
        
        /// <remarks/>
        Sell_to_Customer_Name,
        
        /// <remarks/>
        Sell_to_Address,
        
        /// <remarks/>
        Sell_to_Address_2,
        
        /// <remarks/>
        Sell_to_City,
        
        /// <remarks/>
        Sell_to_County,
        
        /// <remarks/>
        Sell_to_Post_Code,
        
        /// <remarks/>
        Sell_to_Contact_No,
        
        /// <remarks/>
        Sell_to_Contact,
        
        /// <remarks/>
        No_of_Archived_Versions,
        
        /// <remarks/>
        Document_Date,
        
        /// <remarks/>
        Posting_Date,
        
        /// <remarks/>
        Order_Date,
        
        /// <remarks/>
        Due_Date,
        
        /// <remarks/>
        Requested_Delivery_Date,
        
        /// <remarks/>
        Promised_Delivery_Date,
        
        /// <remarks/>
        External_Document_No,
        
        /// <remarks/>
        Salesperson_Code,
        
        /// <remarks/>
        Campaign_No,
        
        /// <remarks/>
        Opportunity_No,
        
        /// <remarks/>
        Responsibility_Center,
        
        /// <remarks/>
        Assigned_User_ID,
        
        /// <remarks/>
        Job_Queue_Status,
        
        /// <remarks/>
        Status,
        
        /// <remarks/>
        Currency_Code,
        
        /// <remarks/>
        Shipment_Date,
        
        /// <remarks/>
        Quote_No,
        
        /// <remarks/>
        Prices_Including_VAT,
        
        /// <remarks/>
        VAT_Bus_Posting_Group,
        
        /// <remarks/>
        Payment_Terms_Code,
        
        /// <remarks/>
        Payment_Method_Code,
        
        /// <remarks/>
        SelectedPayments,
        
        /// <remarks/>
        Transaction_Type,
        
        /// <remarks/>
        Shortcut_Dimension_1_Code,
        
        /// <remarks/>
        Shortcut_Dimension_2_Code,
        
        /// <remarks/>
        Payment_Discount_Percent,
        
        /// <remarks/>
        Pmt_Discount_Date,
        
        /// <remarks/>
        Direct_Debit_Mandate_ID,
        
        /// <remarks/>
        Location_Code,
        
        /// <remarks/>
        Shipping_Time,
        
        /// <remarks/>
        Late_Order_Shipping,
        
        /// <remarks/>
        Shipping_Advice,
        
        /// <remarks/>
        Outbound_Whse_Handling_Time,
        
        /// <remarks/>
        ShippingOptions,
        
        /// <remarks/>
        Ship_to_Code,
        
        /// <remarks/>
        Ship_to_Name,
        
        /// <remarks/>
        Ship_to_Address,
        
        /// <remarks/>
        Ship_to_Address_2,
        
        /// <remarks/>
        Ship_to_City,
        
        /// <remarks/>
        Ship_to_County,
        
        /// <remarks/>
        Ship_to_Post_Code,
        
        /// <remarks/>
        Ship_to_Country_Region_Code,
        
        /// <remarks/>
        Ship_to_Contact,
        
        /// <remarks/>
        Shipment_Method_Code,
        
        /// <remarks/>
        Shipping_Agent_Code,
        
        /// <remarks/>
        Shipping_Agent_Service_Code,
        
        /// <remarks/>
        Package_Tracking_No,
        
        /// <remarks/>
        BillToOptions,
        
        /// <remarks/>
        Bill_to_Name,
        
        /// <remarks/>
        Bill_to_Address,
        
        /// <remarks/>
        Bill_to_Address_2,
        
        /// <remarks/>
        Bill_to_City,
        
        /// <remarks/>
        Bill_to_County,
        
        /// <remarks/>
        Bill_to_Post_Code,
        
        /// <remarks/>
        Bill_to_Contact_No,
        
        /// <remarks/>
        Bill_to_Contact,
        
        /// <remarks/>
        EU_3_Party_Trade,
        
        /// <remarks/>
        Transaction_Specification,
        
        /// <remarks/>
        Transport_Method,
        
        /// <remarks/>
        Exit_Point,
        
        /// <remarks/>
        Area,
        
        /// <remarks/>
        Prepayment_Percent,
        
        /// <remarks/>
        Compress_Prepayment,
        
        /// <remarks/>
        Prepmt_Payment_Terms_Code,
        
        /// <remarks/>
        Prepayment_Due_Date,
        
        /// <remarks/>
        Prepmt_Payment_Discount_Percent,
        
        /// <remarks/>
        Prepmt_Pmt_Discount_Date,
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="urn:microsoft-dynamics-schemas/page/salesorder")]
    public enum Shipping_Advice {
        
        /// <remarks/>
        Partial,
        
        /// <remarks/>
        Complete,
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="urn:microsoft-dynamics-schemas/page/salesorder")]
    public enum Status {
        
        /// <remarks/>
        Open,
        
        /// <remarks/>
        Released,
        
        /// <remarks/>
        Pending_Approval,
        
        /// <remarks/>
        Pending_Prepayment,
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(TypeName="Status", Namespace="urn:microsoft-dynamics-schemas/page/purchaseorder")]
    public enum Status1 {
        
        /// <remarks/>
        Open,
        
        /// <remarks/>
        Released,
        
        /// <remarks/>
        Pending_Approval,
        
        /// <remarks/>
        Pending_Prepayment,
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(TypeName="Status", Namespace="urn:microsoft-dynamics-schemas/page/create_purchase_invoice")]
    public enum Status2 {
        
        /// <remarks/>
        Open,
        
        /// <remarks/>
        Released,
        
        /// <remarks/>
        Pending_Approval,
        
        /// <remarks/>
        Pending_Prepayment,
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(TypeName="Status", Namespace="urn:microsoft-dynamics-schemas/page/fred")]
    public enum Status3 {
        
        /// <remarks/>
        Open,
        
        /// <remarks/>
        Released,
        
        /// <remarks/>
        Pending_Approval,
        
        /// <remarks/>
        Pending_Prepayment,
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="urn:microsoft-dynamics-schemas/page/postedpurchaseinvoice")]
    public enum Type {
        
        /// <remarks/>
        _blank_,
        
        /// <remarks/>
        G_L_Account,
        
        /// <remarks/>
        Item,
        
        /// <remarks/>
        Fixed_Asset,
        
        /// <remarks/>
        Charge_Item,
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(TypeName="Type", Namespace="urn:microsoft-dynamics-schemas/page/salesorder")]
    public enum Type1 {
        
        /// <remarks/>
        _blank_,
        
        /// <remarks/>
        G_L_Account,
        
        /// <remarks/>
        Item,
        
        /// <remarks/>
        Resource,
        
        /// <remarks/>
        Fixed_Asset,
        
        /// <remarks/>
        Charge_Item,
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(TypeName="Type", Namespace="urn:microsoft-dynamics-schemas/page/purchaseorder")]
    public enum Type2 {
        
        /// <remarks/>
        _blank_,
        
        /// <remarks/>
        G_L_Account,
        
        /// <remarks/>
        Item,
        
        /// <remarks/>
        Fixed_Asset,
        
        /// <remarks/>
        Charge_Item,
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(TypeName="Type", Namespace="urn:microsoft-dynamics-schemas/page/create_purchase_invoice")]
    public enum Type3 {
        
        /// <remarks/>
        _blank_,
        
        /// <remarks/>
        G_L_Account,
        
        /// <remarks/>
        Item,
        
        /// <remarks/>
        Fixed_Asset,
        
        /// <remarks/>
        Charge_Item,
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(TypeName="Type", Namespace="urn:microsoft-dynamics-schemas/page/fred")]
    public enum Type4 {
        
        /// <remarks/>
        _blank_,
        
        /// <remarks/>
        G_L_Account,
        
        /// <remarks/>
        Item,
        
        /// <remarks/>
        Fixed_Asset,
        
        /// <remarks/>
        Charge_Item,
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1085.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="urn:microsoft-dynamics-schemas/page/powerbifinance")]
    public enum powerbifinance_Fields {
        
        /// <remarks/>
        Number,
        
        /// <remarks/>
        Date,
        
        /// <remarks/>
        Closed_Period,
        
        /// <remarks/>
        Account_Schedule_Name,
        
        /// <remarks/>
        KPI_Code,
        
        /// <remarks/>
        KPI_Name,
        
        /// <remarks/>
        Net_Change_Actual,
        
        /// <remarks/>
        Balance_at_Date_Actual,
        
        /// <remarks/>
        Net_Change_Budget,
        
        /// <remarks/>
        Balance_at_Date_Budget,
        
        /// <remarks/>
        Net_Change_Actual_Last_Year,
        
        /// <remarks/>
        Balance_at_Date_Actual_Last_Year,
        
        /// <remarks/>
        Net_Change_Budget_Last_Year,
        
        /// <remarks/>
        Balance_at_Date_Budget_Last_Year,
        
        /// <remarks/>
        Net_Change_Forecast,
        
        /// <remarks/>
        Balance_at_Date_Forecast,
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void UpdateCompletedEventHandler(object sender, UpdateCompletedEventArgs e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void UpdateCompletedEventHandler1(object sender, UpdateCompletedEventArgs1 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void UpdateCompletedEventHandler2(object sender, UpdateCompletedEventArgs2 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void UpdateCompletedEventHandler3(object sender, UpdateCompletedEventArgs3 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadCompletedEventHandler(object sender, ReadCompletedEventArgs e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadCompletedEventHandler1(object sender, ReadCompletedEventArgs1 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadCompletedEventHandler2(object sender, ReadCompletedEventArgs2 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadCompletedEventHandler3(object sender, ReadCompletedEventArgs3 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadByRecIdCompletedEventHandler3(object sender, ReadByRecIdCompletedEventArgs3 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadCompletedEventHandler4(object sender, ReadCompletedEventArgs4 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadByRecIdCompletedEventHandler4(object sender, ReadByRecIdCompletedEventArgs4 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadCompletedEventHandler5(object sender, ReadCompletedEventArgs5 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadByRecIdCompletedEventHandler5(object sender, ReadByRecIdCompletedEventArgs5 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void UpdateMultipleCompletedEventHandler(object sender, UpdateMultipleCompletedEventArgs e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void UpdateMultipleCompletedEventHandler1(object sender, UpdateMultipleCompletedEventArgs1 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void UpdateMultipleCompletedEventHandler2(object sender, UpdateMultipleCompletedEventArgs2 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void UpdateMultipleCompletedEventHandler3(object sender, UpdateMultipleCompletedEventArgs3 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadMultipleCompletedEventHandler(object sender, ReadMultipleCompletedEventArgs e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadMultipleCompletedEventHandler1(object sender, ReadMultipleCompletedEventArgs1 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadMultipleCompletedEventHandler2(object sender, ReadMultipleCompletedEventArgs2 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadMultipleCompletedEventHandler3(object sender, ReadMultipleCompletedEventArgs3 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadMultipleCompletedEventHandler4(object sender, ReadMultipleCompletedEventArgs4 e);

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.6.1085.0")]
    public delegate void ReadMultipleCompletedEventHandler5(object sender, ReadMultipleCompletedEventArgs5 e);
}

#pragma warning restore 1591
