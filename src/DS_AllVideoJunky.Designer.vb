'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Diagnostics.DebuggerStepThrough()>  _
Partial Public Class DS_AllVideoJunky
    Inherits Global.System.Data.DataSet
    
    Private tableVJ_AUTH_RENTERS As VJ_AUTH_RENTERSDataTable
    
    Private tableVJ_CONTRACT_PAYMENT_TRANS As VJ_CONTRACT_PAYMENT_TRANSDataTable
    
    Private tableVJ_CONTRACT_PLAN_ITEMS As VJ_CONTRACT_PLAN_ITEMSDataTable
    
    Private tableVJ_CONTRACT_PLANS As VJ_CONTRACT_PLANSDataTable
    
    Private tableVJ_CUST_BALANCE_ADJUSTMENTS As VJ_CUST_BALANCE_ADJUSTMENTSDataTable
    
    Private tableVJ_CUSTOMER_DISCOUNTS As VJ_CUSTOMER_DISCOUNTSDataTable
    
    Private tableVJ_CUSTOMERS As VJ_CUSTOMERSDataTable
    
    Private tableVJ_LIST_LOOKUPS As VJ_LIST_LOOKUPSDataTable
    
    Private tableVJ_RENTAL_CATEGORIES As VJ_RENTAL_CATEGORIESDataTable
    
    Private tableVJ_RENTAL_ITEM_ACTORS As VJ_RENTAL_ITEM_ACTORSDataTable
    
    Private tableVJ_RENTAL_ITEMS As VJ_RENTAL_ITEMSDataTable
    
    Private tableVJ_RENTAL_PROMOTIONS As VJ_RENTAL_PROMOTIONSDataTable
    
    Private tableVJ_RENTAL_SWAP_HISTORY As VJ_RENTAL_SWAP_HISTORYDataTable
    
    Private tableVJ_RENTAL_TRANS_FINES As VJ_RENTAL_TRANS_FINESDataTable
    
    Private tableVJ_RENTAL_TRANS_HEADER As VJ_RENTAL_TRANS_HEADERDataTable
    
    Private tableVJ_RENTAL_TRANS_ITEMS As VJ_RENTAL_TRANS_ITEMSDataTable
    
    Private tableVJ_RESERVATIONS As VJ_RESERVATIONSDataTable
    
    Private tableVJ_STORE_INFO As VJ_STORE_INFODataTable
    
    Private tableVJ_TAX_OPTIONS As VJ_TAX_OPTIONSDataTable
    
    Private tableVJ_VOIDED_TRANSACTIONS As VJ_VOIDED_TRANSACTIONSDataTable
    
    Private tablevw_ITEMS_RENTED_BY_CUST As vw_ITEMS_RENTED_BY_CUSTDataTable
    
    Private tablevw_RentalItems As vw_RentalItemsDataTable
    
    Private tableVJ_RENTAL_ITEM_HEADER As VJ_RENTAL_ITEM_HEADERDataTable
    
    Private tablevw_OutRentals As vw_OutRentalsDataTable
    
    Private tablevw_Reservations_All As vw_Reservations_AllDataTable
    
    Private tablevw_RentalTransactions As vw_RentalTransactionsDataTable
    
    Private tablevw_CustomerFines As vw_CustomerFinesDataTable
    
    Private tablevwAuthRentersByCustomer As vwAuthRentersByCustomerDataTable
    
    Private tablevw_BalanceAdjustmentsByCustomer As vw_BalanceAdjustmentsByCustomerDataTable
    
    Private tablevw_ContractPaymentsByCustomer As vw_ContractPaymentsByCustomerDataTable
    
    Private tablevw_ProfitOnTitles As vw_ProfitOnTitlesDataTable
    
    Private tablevw_ProfitOnRentals As vw_ProfitOnRentalsDataTable
    
    Private tablevw_Revenue_IncomeStatement As vw_Revenue_IncomeStatementDataTable
    
    Private tablevw_Wishlists As vw_WishlistsDataTable
    
    Public Sub New()
        MyBase.New
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Not (strSchema) Is Nothing) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("VJ_AUTH_RENTERS")) Is Nothing) Then
                Me.Tables.Add(New VJ_AUTH_RENTERSDataTable(ds.Tables("VJ_AUTH_RENTERS")))
            End If
            If (Not (ds.Tables("VJ_CONTRACT_PAYMENT_TRANS")) Is Nothing) Then
                Me.Tables.Add(New VJ_CONTRACT_PAYMENT_TRANSDataTable(ds.Tables("VJ_CONTRACT_PAYMENT_TRANS")))
            End If
            If (Not (ds.Tables("VJ_CONTRACT_PLAN_ITEMS")) Is Nothing) Then
                Me.Tables.Add(New VJ_CONTRACT_PLAN_ITEMSDataTable(ds.Tables("VJ_CONTRACT_PLAN_ITEMS")))
            End If
            If (Not (ds.Tables("VJ_CONTRACT_PLANS")) Is Nothing) Then
                Me.Tables.Add(New VJ_CONTRACT_PLANSDataTable(ds.Tables("VJ_CONTRACT_PLANS")))
            End If
            If (Not (ds.Tables("VJ_CUST_BALANCE_ADJUSTMENTS")) Is Nothing) Then
                Me.Tables.Add(New VJ_CUST_BALANCE_ADJUSTMENTSDataTable(ds.Tables("VJ_CUST_BALANCE_ADJUSTMENTS")))
            End If
            If (Not (ds.Tables("VJ_CUSTOMER_DISCOUNTS")) Is Nothing) Then
                Me.Tables.Add(New VJ_CUSTOMER_DISCOUNTSDataTable(ds.Tables("VJ_CUSTOMER_DISCOUNTS")))
            End If
            If (Not (ds.Tables("VJ_CUSTOMERS")) Is Nothing) Then
                Me.Tables.Add(New VJ_CUSTOMERSDataTable(ds.Tables("VJ_CUSTOMERS")))
            End If
            If (Not (ds.Tables("VJ_LIST_LOOKUPS")) Is Nothing) Then
                Me.Tables.Add(New VJ_LIST_LOOKUPSDataTable(ds.Tables("VJ_LIST_LOOKUPS")))
            End If
            If (Not (ds.Tables("VJ_RENTAL_CATEGORIES")) Is Nothing) Then
                Me.Tables.Add(New VJ_RENTAL_CATEGORIESDataTable(ds.Tables("VJ_RENTAL_CATEGORIES")))
            End If
            If (Not (ds.Tables("VJ_RENTAL_ITEM_ACTORS")) Is Nothing) Then
                Me.Tables.Add(New VJ_RENTAL_ITEM_ACTORSDataTable(ds.Tables("VJ_RENTAL_ITEM_ACTORS")))
            End If
            If (Not (ds.Tables("VJ_RENTAL_ITEMS")) Is Nothing) Then
                Me.Tables.Add(New VJ_RENTAL_ITEMSDataTable(ds.Tables("VJ_RENTAL_ITEMS")))
            End If
            If (Not (ds.Tables("VJ_RENTAL_PROMOTIONS")) Is Nothing) Then
                Me.Tables.Add(New VJ_RENTAL_PROMOTIONSDataTable(ds.Tables("VJ_RENTAL_PROMOTIONS")))
            End If
            If (Not (ds.Tables("VJ_RENTAL_SWAP_HISTORY")) Is Nothing) Then
                Me.Tables.Add(New VJ_RENTAL_SWAP_HISTORYDataTable(ds.Tables("VJ_RENTAL_SWAP_HISTORY")))
            End If
            If (Not (ds.Tables("VJ_RENTAL_TRANS_FINES")) Is Nothing) Then
                Me.Tables.Add(New VJ_RENTAL_TRANS_FINESDataTable(ds.Tables("VJ_RENTAL_TRANS_FINES")))
            End If
            If (Not (ds.Tables("VJ_RENTAL_TRANS_HEADER")) Is Nothing) Then
                Me.Tables.Add(New VJ_RENTAL_TRANS_HEADERDataTable(ds.Tables("VJ_RENTAL_TRANS_HEADER")))
            End If
            If (Not (ds.Tables("VJ_RENTAL_TRANS_ITEMS")) Is Nothing) Then
                Me.Tables.Add(New VJ_RENTAL_TRANS_ITEMSDataTable(ds.Tables("VJ_RENTAL_TRANS_ITEMS")))
            End If
            If (Not (ds.Tables("VJ_RESERVATIONS")) Is Nothing) Then
                Me.Tables.Add(New VJ_RESERVATIONSDataTable(ds.Tables("VJ_RESERVATIONS")))
            End If
            If (Not (ds.Tables("VJ_STORE_INFO")) Is Nothing) Then
                Me.Tables.Add(New VJ_STORE_INFODataTable(ds.Tables("VJ_STORE_INFO")))
            End If
            If (Not (ds.Tables("VJ_TAX_OPTIONS")) Is Nothing) Then
                Me.Tables.Add(New VJ_TAX_OPTIONSDataTable(ds.Tables("VJ_TAX_OPTIONS")))
            End If
            If (Not (ds.Tables("VJ_VOIDED_TRANSACTIONS")) Is Nothing) Then
                Me.Tables.Add(New VJ_VOIDED_TRANSACTIONSDataTable(ds.Tables("VJ_VOIDED_TRANSACTIONS")))
            End If
            If (Not (ds.Tables("vw_ITEMS_RENTED_BY_CUST")) Is Nothing) Then
                Me.Tables.Add(New vw_ITEMS_RENTED_BY_CUSTDataTable(ds.Tables("vw_ITEMS_RENTED_BY_CUST")))
            End If
            If (Not (ds.Tables("vw_RentalItems")) Is Nothing) Then
                Me.Tables.Add(New vw_RentalItemsDataTable(ds.Tables("vw_RentalItems")))
            End If
            If (Not (ds.Tables("VJ_RENTAL_ITEM_HEADER")) Is Nothing) Then
                Me.Tables.Add(New VJ_RENTAL_ITEM_HEADERDataTable(ds.Tables("VJ_RENTAL_ITEM_HEADER")))
            End If
            If (Not (ds.Tables("vw_OutRentals")) Is Nothing) Then
                Me.Tables.Add(New vw_OutRentalsDataTable(ds.Tables("vw_OutRentals")))
            End If
            If (Not (ds.Tables("vw_Reservations_All")) Is Nothing) Then
                Me.Tables.Add(New vw_Reservations_AllDataTable(ds.Tables("vw_Reservations_All")))
            End If
            If (Not (ds.Tables("vw_RentalTransactions")) Is Nothing) Then
                Me.Tables.Add(New vw_RentalTransactionsDataTable(ds.Tables("vw_RentalTransactions")))
            End If
            If (Not (ds.Tables("vw_CustomerFines")) Is Nothing) Then
                Me.Tables.Add(New vw_CustomerFinesDataTable(ds.Tables("vw_CustomerFines")))
            End If
            If (Not (ds.Tables("vwAuthRentersByCustomer")) Is Nothing) Then
                Me.Tables.Add(New vwAuthRentersByCustomerDataTable(ds.Tables("vwAuthRentersByCustomer")))
            End If
            If (Not (ds.Tables("vw_BalanceAdjustmentsByCustomer")) Is Nothing) Then
                Me.Tables.Add(New vw_BalanceAdjustmentsByCustomerDataTable(ds.Tables("vw_BalanceAdjustmentsByCustomer")))
            End If
            If (Not (ds.Tables("vw_ContractPaymentsByCustomer")) Is Nothing) Then
                Me.Tables.Add(New vw_ContractPaymentsByCustomerDataTable(ds.Tables("vw_ContractPaymentsByCustomer")))
            End If
            If (Not (ds.Tables("vw_ProfitOnTitles")) Is Nothing) Then
                Me.Tables.Add(New vw_ProfitOnTitlesDataTable(ds.Tables("vw_ProfitOnTitles")))
            End If
            If (Not (ds.Tables("vw_ProfitOnRentals")) Is Nothing) Then
                Me.Tables.Add(New vw_ProfitOnRentalsDataTable(ds.Tables("vw_ProfitOnRentals")))
            End If
            If (Not (ds.Tables("vw_Revenue_IncomeStatement")) Is Nothing) Then
                Me.Tables.Add(New vw_Revenue_IncomeStatementDataTable(ds.Tables("vw_Revenue_IncomeStatement")))
            End If
            If (Not (ds.Tables("vw_Wishlists")) Is Nothing) Then
                Me.Tables.Add(New vw_WishlistsDataTable(ds.Tables("vw_Wishlists")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.InitClass
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_AUTH_RENTERS() As VJ_AUTH_RENTERSDataTable
        Get
            Return Me.tableVJ_AUTH_RENTERS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_CONTRACT_PAYMENT_TRANS() As VJ_CONTRACT_PAYMENT_TRANSDataTable
        Get
            Return Me.tableVJ_CONTRACT_PAYMENT_TRANS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_CONTRACT_PLAN_ITEMS() As VJ_CONTRACT_PLAN_ITEMSDataTable
        Get
            Return Me.tableVJ_CONTRACT_PLAN_ITEMS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_CONTRACT_PLANS() As VJ_CONTRACT_PLANSDataTable
        Get
            Return Me.tableVJ_CONTRACT_PLANS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_CUST_BALANCE_ADJUSTMENTS() As VJ_CUST_BALANCE_ADJUSTMENTSDataTable
        Get
            Return Me.tableVJ_CUST_BALANCE_ADJUSTMENTS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_CUSTOMER_DISCOUNTS() As VJ_CUSTOMER_DISCOUNTSDataTable
        Get
            Return Me.tableVJ_CUSTOMER_DISCOUNTS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_CUSTOMERS() As VJ_CUSTOMERSDataTable
        Get
            Return Me.tableVJ_CUSTOMERS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_LIST_LOOKUPS() As VJ_LIST_LOOKUPSDataTable
        Get
            Return Me.tableVJ_LIST_LOOKUPS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_RENTAL_CATEGORIES() As VJ_RENTAL_CATEGORIESDataTable
        Get
            Return Me.tableVJ_RENTAL_CATEGORIES
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_RENTAL_ITEM_ACTORS() As VJ_RENTAL_ITEM_ACTORSDataTable
        Get
            Return Me.tableVJ_RENTAL_ITEM_ACTORS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_RENTAL_ITEMS() As VJ_RENTAL_ITEMSDataTable
        Get
            Return Me.tableVJ_RENTAL_ITEMS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_RENTAL_PROMOTIONS() As VJ_RENTAL_PROMOTIONSDataTable
        Get
            Return Me.tableVJ_RENTAL_PROMOTIONS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_RENTAL_SWAP_HISTORY() As VJ_RENTAL_SWAP_HISTORYDataTable
        Get
            Return Me.tableVJ_RENTAL_SWAP_HISTORY
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_RENTAL_TRANS_FINES() As VJ_RENTAL_TRANS_FINESDataTable
        Get
            Return Me.tableVJ_RENTAL_TRANS_FINES
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_RENTAL_TRANS_HEADER() As VJ_RENTAL_TRANS_HEADERDataTable
        Get
            Return Me.tableVJ_RENTAL_TRANS_HEADER
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_RENTAL_TRANS_ITEMS() As VJ_RENTAL_TRANS_ITEMSDataTable
        Get
            Return Me.tableVJ_RENTAL_TRANS_ITEMS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_RESERVATIONS() As VJ_RESERVATIONSDataTable
        Get
            Return Me.tableVJ_RESERVATIONS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_STORE_INFO() As VJ_STORE_INFODataTable
        Get
            Return Me.tableVJ_STORE_INFO
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_TAX_OPTIONS() As VJ_TAX_OPTIONSDataTable
        Get
            Return Me.tableVJ_TAX_OPTIONS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_VOIDED_TRANSACTIONS() As VJ_VOIDED_TRANSACTIONSDataTable
        Get
            Return Me.tableVJ_VOIDED_TRANSACTIONS
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_ITEMS_RENTED_BY_CUST() As vw_ITEMS_RENTED_BY_CUSTDataTable
        Get
            Return Me.tablevw_ITEMS_RENTED_BY_CUST
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_RentalItems() As vw_RentalItemsDataTable
        Get
            Return Me.tablevw_RentalItems
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VJ_RENTAL_ITEM_HEADER() As VJ_RENTAL_ITEM_HEADERDataTable
        Get
            Return Me.tableVJ_RENTAL_ITEM_HEADER
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_OutRentals() As vw_OutRentalsDataTable
        Get
            Return Me.tablevw_OutRentals
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_Reservations_All() As vw_Reservations_AllDataTable
        Get
            Return Me.tablevw_Reservations_All
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_RentalTransactions() As vw_RentalTransactionsDataTable
        Get
            Return Me.tablevw_RentalTransactions
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_CustomerFines() As vw_CustomerFinesDataTable
        Get
            Return Me.tablevw_CustomerFines
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwAuthRentersByCustomer() As vwAuthRentersByCustomerDataTable
        Get
            Return Me.tablevwAuthRentersByCustomer
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_BalanceAdjustmentsByCustomer() As vw_BalanceAdjustmentsByCustomerDataTable
        Get
            Return Me.tablevw_BalanceAdjustmentsByCustomer
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_ContractPaymentsByCustomer() As vw_ContractPaymentsByCustomerDataTable
        Get
            Return Me.tablevw_ContractPaymentsByCustomer
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_ProfitOnTitles() As vw_ProfitOnTitlesDataTable
        Get
            Return Me.tablevw_ProfitOnTitles
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_ProfitOnRentals() As vw_ProfitOnRentalsDataTable
        Get
            Return Me.tablevw_ProfitOnRentals
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_Revenue_IncomeStatement() As vw_Revenue_IncomeStatementDataTable
        Get
            Return Me.tablevw_Revenue_IncomeStatement
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_Wishlists() As vw_WishlistsDataTable
        Get
            Return Me.tablevw_Wishlists
        End Get
    End Property
    
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DS_AllVideoJunky = CType(MyBase.Clone,DS_AllVideoJunky)
        cln.InitVars
        Return cln
    End Function
    
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
End Class
