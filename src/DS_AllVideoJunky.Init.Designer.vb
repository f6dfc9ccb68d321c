Partial Public Class DS_AllVideoJunky

    Private Sub InitClass()
        Me.DataSetName = "DS_AllVideoJunky"
        MyBase.Tables.AddRange(New Global.System.Data.DataTable() { _
                    New VJ_AUTH_RENTERSDataTable, _
                    New VJ_CONTRACT_PAYMENT_TRANSDataTable, _
                    New VJ_CONTRACT_PLAN_ITEMSDataTable, _
                    New VJ_CONTRACT_PLANSDataTable, _
                    New VJ_CUST_BALANCE_ADJUSTMENTSDataTable, _
                    New VJ_CUSTOMER_DISCOUNTSDataTable, _
                    New VJ_CUSTOMERSDataTable, _
                    New VJ_LIST_LOOKUPSDataTable, _
                    New VJ_RENTAL_CATEGORIESDataTable, _
                    New VJ_RENTAL_ITEM_ACTORSDataTable, _
                    New VJ_RENTAL_ITEMSDataTable, _
                    New VJ_RENTAL_PROMOTIONSDataTable, _
                    New VJ_RENTAL_SWAP_HISTORYDataTable, _
                    New VJ_RENTAL_TRANS_FINESDataTable, _
                    New VJ_RENTAL_TRANS_HEADERDataTable, _
                    New VJ_RENTAL_TRANS_ITEMSDataTable, _
                    New VJ_RESERVATIONSDataTable, _
                    New VJ_STORE_INFODataTable, _
                    New VJ_TAX_OPTIONSDataTable, _
                    New VJ_VOIDED_TRANSACTIONSDataTable, _
                    New vw_ITEMS_RENTED_BY_CUSTDataTable, _
                    New vw_RentalItemsDataTable, _
                    New VJ_RENTAL_ITEM_HEADERDataTable, _
                    New vw_OutRentalsDataTable, _
                    New vw_Reservations_AllDataTable, _
                    New vw_RentalTransactionsDataTable, _
                    New vw_CustomerFinesDataTable, _
                    New vwAuthRentersByCustomerDataTable, _
                    New vw_BalanceAdjustmentsByCustomerDataTable, _
                    New vw_ContractPaymentsByCustomerDataTable, _
                    New vw_ProfitOnTitlesDataTable, _
                    New vw_ProfitOnRentalsDataTable, _
                    New vw_Revenue_IncomeStatementDataTable, _
                    New vw_WishlistsDataTable})
        Me.InitVars
    End Sub

    Friend Sub InitVars()
        Me.tableVJ_AUTH_RENTERS = CType(MyBase.Tables("VJ_AUTH_RENTERS"),VJ_AUTH_RENTERSDataTable)
        Me.tableVJ_CONTRACT_PAYMENT_TRANS = CType(MyBase.Tables("VJ_CONTRACT_PAYMENT_TRANS"),VJ_CONTRACT_PAYMENT_TRANSDataTable)
        Me.tableVJ_CONTRACT_PLAN_ITEMS = CType(MyBase.Tables("VJ_CONTRACT_PLAN_ITEMS"),VJ_CONTRACT_PLAN_ITEMSDataTable)
        Me.tableVJ_CONTRACT_PLANS = CType(MyBase.Tables("VJ_CONTRACT_PLANS"),VJ_CONTRACT_PLANSDataTable)
        Me.tableVJ_CUST_BALANCE_ADJUSTMENTS = CType(MyBase.Tables("VJ_CUST_BALANCE_ADJUSTMENTS"),VJ_CUST_BALANCE_ADJUSTMENTSDataTable)
        Me.tableVJ_CUSTOMER_DISCOUNTS = CType(MyBase.Tables("VJ_CUSTOMER_DISCOUNTS"),VJ_CUSTOMER_DISCOUNTSDataTable)
        Me.tableVJ_CUSTOMERS = CType(MyBase.Tables("VJ_CUSTOMERS"),VJ_CUSTOMERSDataTable)
        Me.tableVJ_LIST_LOOKUPS = CType(MyBase.Tables("VJ_LIST_LOOKUPS"),VJ_LIST_LOOKUPSDataTable)
        Me.tableVJ_RENTAL_CATEGORIES = CType(MyBase.Tables("VJ_RENTAL_CATEGORIES"),VJ_RENTAL_CATEGORIESDataTable)
        Me.tableVJ_RENTAL_ITEM_ACTORS = CType(MyBase.Tables("VJ_RENTAL_ITEM_ACTORS"),VJ_RENTAL_ITEM_ACTORSDataTable)
        Me.tableVJ_RENTAL_ITEMS = CType(MyBase.Tables("VJ_RENTAL_ITEMS"),VJ_RENTAL_ITEMSDataTable)
        Me.tableVJ_RENTAL_PROMOTIONS = CType(MyBase.Tables("VJ_RENTAL_PROMOTIONS"),VJ_RENTAL_PROMOTIONSDataTable)
        Me.tableVJ_RENTAL_SWAP_HISTORY = CType(MyBase.Tables("VJ_RENTAL_SWAP_HISTORY"),VJ_RENTAL_SWAP_HISTORYDataTable)
        Me.tableVJ_RENTAL_TRANS_FINES = CType(MyBase.Tables("VJ_RENTAL_TRANS_FINES"),VJ_RENTAL_TRANS_FINESDataTable)
        Me.tableVJ_RENTAL_TRANS_HEADER = CType(MyBase.Tables("VJ_RENTAL_TRANS_HEADER"),VJ_RENTAL_TRANS_HEADERDataTable)
        Me.tableVJ_RENTAL_TRANS_ITEMS = CType(MyBase.Tables("VJ_RENTAL_TRANS_ITEMS"),VJ_RENTAL_TRANS_ITEMSDataTable)
        Me.tableVJ_RESERVATIONS = CType(MyBase.Tables("VJ_RESERVATIONS"),VJ_RESERVATIONSDataTable)
        Me.tableVJ_STORE_INFO = CType(MyBase.Tables("VJ_STORE_INFO"),VJ_STORE_INFODataTable)
        Me.tableVJ_TAX_OPTIONS = CType(MyBase.Tables("VJ_TAX_OPTIONS"),VJ_TAX_OPTIONSDataTable)
        Me.tableVJ_VOIDED_TRANSACTIONS = CType(MyBase.Tables("VJ_VOIDED_TRANSACTIONS"),VJ_VOIDED_TRANSACTIONSDataTable)
        Me.tablevw_ITEMS_RENTED_BY_CUST = CType(MyBase.Tables("vw_ITEMS_RENTED_BY_CUST"),vw_ITEMS_RENTED_BY_CUSTDataTable)
        Me.tablevw_RentalItems = CType(MyBase.Tables("vw_RentalItems"),vw_RentalItemsDataTable)
        Me.tableVJ_RENTAL_ITEM_HEADER = CType(MyBase.Tables("VJ_RENTAL_ITEM_HEADER"),VJ_RENTAL_ITEM_HEADERDataTable)
        Me.tablevw_OutRentals = CType(MyBase.Tables("vw_OutRentals"),vw_OutRentalsDataTable)
        Me.tablevw_Reservations_All = CType(MyBase.Tables("vw_Reservations_All"),vw_Reservations_AllDataTable)
        Me.tablevw_RentalTransactions = CType(MyBase.Tables("vw_RentalTransactions"),vw_RentalTransactionsDataTable)
        Me.tablevw_CustomerFines = CType(MyBase.Tables("vw_CustomerFines"),vw_CustomerFinesDataTable)
        Me.tablevwAuthRentersByCustomer = CType(MyBase.Tables("vwAuthRentersByCustomer"),vwAuthRentersByCustomerDataTable)
        Me.tablevw_BalanceAdjustmentsByCustomer = CType(MyBase.Tables("vw_BalanceAdjustmentsByCustomer"),vw_BalanceAdjustmentsByCustomerDataTable)
        Me.tablevw_ContractPaymentsByCustomer = CType(MyBase.Tables("vw_ContractPaymentsByCustomer"),vw_ContractPaymentsByCustomerDataTable)
        Me.tablevw_ProfitOnTitles = CType(MyBase.Tables("vw_ProfitOnTitles"),vw_ProfitOnTitlesDataTable)
        Me.tablevw_ProfitOnRentals = CType(MyBase.Tables("vw_ProfitOnRentals"),vw_ProfitOnRentalsDataTable)
        Me.tablevw_Revenue_IncomeStatement = CType(MyBase.Tables("vw_Revenue_IncomeStatement"),vw_Revenue_IncomeStatementDataTable)
        Me.tablevw_Wishlists = CType(MyBase.Tables("vw_Wishlists"),vw_WishlistsDataTable)
        If (Not (Me.tableVJ_CUSTOMERS) Is Nothing) Then
            Me.tableVJ_CUSTOMERS.InitVars
        End If
        If (Not (Me.tablevw_CustomerFines) Is Nothing) Then
            Me.tablevw_CustomerFines.InitVars
        End If
    End Sub

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Partial Public Class VJ_CUSTOMERSDataTable
        Private columnACC_BAL As Global.System.Data.DataColumn
        Private columnACC_STATUS As Global.System.Data.DataColumn
        Private columnCONTRCT_CUST As Global.System.Data.DataColumn
        Private columnCUST_ADDRESS As Global.System.Data.DataColumn
        Private columnCUST_CELL_TEL As Global.System.Data.DataColumn
        Private columnCUST_COMMENTS As Global.System.Data.DataColumn
        Private columnCUST_DOB As Global.System.Data.DataColumn
        Private columnCUST_EMAIL As Global.System.Data.DataColumn
        Private columnCUST_FAX_TEL As Global.System.Data.DataColumn
        Private columnCUST_HOME_TEL As Global.System.Data.DataColumn
        Private columnCUST_ID_NO As Global.System.Data.DataColumn
        Private columnCUST_NAME As Global.System.Data.DataColumn
        Private columnCUST_OFF_NO As Global.System.Data.DataColumn
        Private columnCUST_PHOTO As Global.System.Data.DataColumn
        Private columnCUST_PIN As Global.System.Data.DataColumn
        Private columnCUST_REF As Global.System.Data.DataColumn
        Private columnCUST_SURNAME As Global.System.Data.DataColumn
        Private columnCUST_TYPE As Global.System.Data.DataColumn
        Private columnJOIN_DTE As Global.System.Data.DataColumn
        Private columnLAST_UPD_DTE As Global.System.Data.DataColumn
        Private columnLAST_UPD_PSN As Global.System.Data.DataColumn
        Private columnPC_NAME As Global.System.Data.DataColumn
        Private columnPLAN_ID As Global.System.Data.DataColumn
        Private columnSTORE_NAME As Global.System.Data.DataColumn

        Public Event VJ_CUSTOMERSRowChanging As VJ_CUSTOMERSRowChangeEventHandler
        Public Event VJ_CUSTOMERSRowChanged As VJ_CUSTOMERSRowChangeEventHandler
        Public Event VJ_CUSTOMERSRowDeleting As VJ_CUSTOMERSRowChangeEventHandler
        Public Event VJ_CUSTOMERSRowDeleted As VJ_CUSTOMERSRowChangeEventHandler

        Friend Sub New()
            MyBase.New("VJ_CUSTOMERS")
            Me.InitClass
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Friend ReadOnly Property ACC_BALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnACC_BAL
            End Get
        End Property
        Friend ReadOnly Property ACC_STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnACC_STATUS
            End Get
        End Property
        Friend ReadOnly Property CONTRCT_CUSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONTRCT_CUST
            End Get
        End Property
        Friend ReadOnly Property CUST_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_ADDRESS
            End Get
        End Property
        Friend ReadOnly Property CUST_CELL_TELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_CELL_TEL
            End Get
        End Property
        Friend ReadOnly Property CUST_COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_COMMENTS
            End Get
        End Property
        Friend ReadOnly Property CUST_DOBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_DOB
            End Get
        End Property
        Friend ReadOnly Property CUST_EMAILColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_EMAIL
            End Get
        End Property
        Friend ReadOnly Property CUST_FAX_TELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_FAX_TEL
            End Get
        End Property
        Friend ReadOnly Property CUST_HOME_TELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_HOME_TEL
            End Get
        End Property
        Friend ReadOnly Property CUST_ID_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_ID_NO
            End Get
        End Property
        Friend ReadOnly Property CUST_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_NAME
            End Get
        End Property
        Friend ReadOnly Property CUST_OFF_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_OFF_NO
            End Get
        End Property
        Friend ReadOnly Property CUST_PHOTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_PHOTO
            End Get
        End Property
        Friend ReadOnly Property CUST_PINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_PIN
            End Get
        End Property
        Friend ReadOnly Property CUST_REFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_REF
            End Get
        End Property
        Friend ReadOnly Property CUST_SURNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_SURNAME
            End Get
        End Property
        Friend ReadOnly Property CUST_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_TYPE
            End Get
        End Property
        Friend ReadOnly Property JOIN_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJOIN_DTE
            End Get
        End Property
        Friend ReadOnly Property LAST_UPD_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAST_UPD_DTE
            End Get
        End Property
        Friend ReadOnly Property LAST_UPD_PSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAST_UPD_PSN
            End Get
        End Property
        Friend ReadOnly Property PC_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPC_NAME
            End Get
        End Property
        Friend ReadOnly Property PLAN_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLAN_ID
            End Get
        End Property
        Friend ReadOnly Property STORE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTORE_NAME
            End Get
        End Property
    End Class

    Public Class VJ_CUSTOMERSRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As VJ_CUSTOMERSRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As VJ_CUSTOMERSRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As VJ_CUSTOMERSRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class vw_RentalItemsDataTable
        Public Event vw_RentalItemsRowChanging As vw_RentalItemsRowChangeEventHandler
        Public Event vw_RentalItemsRowChanged As vw_RentalItemsRowChangeEventHandler
        Public Event vw_RentalItemsRowDeleting As vw_RentalItemsRowChangeEventHandler
        Public Event vw_RentalItemsRowDeleted As vw_RentalItemsRowChangeEventHandler

        Friend Sub New()
            MyBase.New("vw_RentalItems")
            Me.InitClass
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Friend ReadOnly Property TITLEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("TITLE")
            End Get
        End Property
        Friend ReadOnly Property RENTL_IDColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("RENTL_ID")
            End Get
        End Property
        Friend ReadOnly Property ITEM_REFColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("ITEM_REF")
            End Get
        End Property
        Friend ReadOnly Property ITEM_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("ITEM_TYPE")
            End Get
        End Property
        Friend ReadOnly Property ITEM_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("ITEM_COST")
            End Get
        End Property
        Friend ReadOnly Property TOTAL_INCOMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("TOTAL_INCOME")
            End Get
        End Property
        Friend ReadOnly Property ITEM_STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("ITEM_STATUS")
            End Get
        End Property
        Friend ReadOnly Property ITEM_RENTL_STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("ITEM_RENTL_STATUS")
            End Get
        End Property
        Friend ReadOnly Property INACTIVE_REASONColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("INACTIVE_REASON")
            End Get
        End Property
        Friend ReadOnly Property ITEM_IDColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("ITEM_ID")
            End Get
        End Property
        Friend ReadOnly Property RENTL_CATEGORYColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("RENTL_CATEGORY")
            End Get
        End Property
        Friend ReadOnly Property CATEGORY_IDColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CATEGORY_ID")
            End Get
        End Property
        Friend ReadOnly Property CREATED_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CREATED_DTE")
            End Get
        End Property
        Friend ReadOnly Property LAST_UPD_PSNColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("LAST_UPD_PSN")
            End Get
        End Property
        Friend ReadOnly Property LAST_UPD_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("LAST_UPD_DTE")
            End Get
        End Property
        Friend ReadOnly Property GENREColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("GENRE")
            End Get
        End Property
        Friend ReadOnly Property REL_YEARColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("REL_YEAR")
            End Get
        End Property
        Friend ReadOnly Property RUNTIMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("RUNTIME")
            End Get
        End Property
        Friend ReadOnly Property DIRECTORColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("DIRECTOR")
            End Get
        End Property
    End Class

    Partial Public Class VJ_RENTAL_ITEM_HEADERDataTable
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Private Sub InitClass()
            Me.columnCATEGORY_ID = MyBase.Columns.Add("CATEGORY_ID", GetType(Integer))
            Me.columnCOVER_PATH = MyBase.Columns.Add("COVER_PATH", GetType(String))
            Me.columnCREATED_DTE = MyBase.Columns.Add("CREATED_DTE", GetType(Date))
            Me.columnDIRECTOR = MyBase.Columns.Add("DIRECTOR", GetType(String))
            Me.columnGENRE = MyBase.Columns.Add("GENRE", GetType(String))
            Me.columnLAST_UPD_DTE = MyBase.Columns.Add("LAST_UPD_DTE", GetType(Date))
            Me.columnLAST_UPD_PSN = MyBase.Columns.Add("LAST_UPD_PSN", GetType(String))
            Me.columnREL_YEAR = MyBase.Columns.Add("REL_YEAR", GetType(String))
            Me.columnRENTL_ID = MyBase.Columns.Add("RENTL_ID", GetType(Integer))
            Me.columnRUNTIME = MyBase.Columns.Add("RUNTIME", GetType(Double))
            Me.columnSTORE_NAME = MyBase.Columns.Add("STORE_NAME", GetType(String))
            Me.columnSYNOPSIS = MyBase.Columns.Add("SYNOPSIS", GetType(String))
            Me.columnTITLE = MyBase.Columns.Add("TITLE", GetType(String))
            Me.columnTRAILER_PATH = MyBase.Columns.Add("TRAILER_PATH", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_RENTAL_ITEM_HEADERRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_RENTAL_ITEM_HEADERRow)
        End Function
    End Class

    Partial Public Class VJ_RENTAL_ITEM_HEADERRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_RENTAL_ITEM_HEADERRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class vw_CustomerFinesDataTable
        Friend Sub New()
            MyBase.New("vw_CustomerFines")
            Me.InitClass
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend ReadOnly Property ACC_BALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnACC_BAL
            End Get
        End Property
        Friend ReadOnly Property ACC_STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnACC_STATUS
            End Get
        End Property
        Friend ReadOnly Property CUST_DOBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_DOB
            End Get
        End Property
        Friend ReadOnly Property CUST_ID_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_ID_NO
            End Get
        End Property
        Friend ReadOnly Property CUST_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_NAME
            End Get
        End Property
        Friend ReadOnly Property CUST_REFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_REF
            End Get
        End Property
        Friend ReadOnly Property CUST_SURNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUST_SURNAME
            End Get
        End Property
        Friend ReadOnly Property FINE_AMNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFINE_AMNT
            End Get
        End Property
        Friend ReadOnly Property FINE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFINE_ID
            End Get
        End Property
        Friend ReadOnly Property ITEM_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnITEM_ID
            End Get
        End Property
        Friend ReadOnly Property LAST_UPD_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAST_UPD_DTE
            End Get
        End Property
        Friend ReadOnly Property LAST_UPD_PSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAST_UPD_PSN
            End Get
        End Property
        Friend ReadOnly Property PAIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAID
            End Get
        End Property
        Friend ReadOnly Property PAID_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAID_DATE
            End Get
        End Property
        Friend ReadOnly Property REASONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREASON
            End Get
        End Property
        Friend ReadOnly Property RENTED_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRENTED_DTE
            End Get
        End Property
        Friend ReadOnly Property RENTL_DUE_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRENTL_DUE_DTE
            End Get
        End Property
        Friend ReadOnly Property RENTL_TRANS_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRENTL_TRANS_ID
            End Get
        End Property
    End Class

    Partial Public Class vw_ContractPaymentsByCustomerDataTable
        Private columnACC_BAL As Global.System.Data.DataColumn
        Private columnACC_STATUS As Global.System.Data.DataColumn
        Private columnAMOUNT_PAID As Global.System.Data.DataColumn
        Private columnCONTRCT_CUST As Global.System.Data.DataColumn
        Private columnCUST_ADDRESS As Global.System.Data.DataColumn
        Private columnCUST_CELL_TEL As Global.System.Data.DataColumn
        Private columnCUST_COMMENTS As Global.System.Data.DataColumn
        Private columnCUST_DOB As Global.System.Data.DataColumn
        Private columnCUST_EMAIL As Global.System.Data.DataColumn
        Private columnCUST_FAX_TEL As Global.System.Data.DataColumn
        Private columnCUST_HOME_TEL As Global.System.Data.DataColumn
        Private columnCUST_ID_NO As Global.System.Data.DataColumn
        Private columnCUST_NAME As Global.System.Data.DataColumn
        Private columnCUST_OFF_NO As Global.System.Data.DataColumn
        Private columnCUST_PHOTO As Global.System.Data.DataColumn
        Private columnCUST_PIN As Global.System.Data.DataColumn
        Private columnCUST_SURNAME As Global.System.Data.DataColumn
        Private columnCUST_TYPE As Global.System.Data.DataColumn
        Private columnJOIN_DTE As Global.System.Data.DataColumn
        Private columnPAYMENT_ID As Global.System.Data.DataColumn
        Private columnPC_NAME As Global.System.Data.DataColumn
        Private columnPLAN_ID As Global.System.Data.DataColumn
        Private columnPLAN_NAME As Global.System.Data.DataColumn
        Private columnSTORE_NAME As Global.System.Data.DataColumn
        Private column_VJ_CONTRACT_PAYMENT_TRANS_CUST_REF As Global.System.Data.DataColumn
        Private column_VJ_CONTRACT_PAYMENT_TRANS_LAST_UPD_DTE As Global.System.Data.DataColumn
        Private column_VJ_CONTRACT_PAYMENT_TRANS_LAST_UPD_PSN As Global.System.Data.DataColumn
        Private column_VJ_CUSTOMERS_CUST_REF As Global.System.Data.DataColumn
        Private column_VJ_CUSTOMERS_LAST_UPD_DTE As Global.System.Data.DataColumn
        Private column_VJ_CUSTOMERS_LAST_UPD_PSN As Global.System.Data.DataColumn

        Public Event vw_ContractPaymentsByCustomerRowChanging As vw_ContractPaymentsByCustomerRowChangeEventHandler
        Public Event vw_ContractPaymentsByCustomerRowChanged As vw_ContractPaymentsByCustomerRowChangeEventHandler
        Public Event vw_ContractPaymentsByCustomerRowDeleting As vw_ContractPaymentsByCustomerRowChangeEventHandler
        Public Event vw_ContractPaymentsByCustomerRowDeleted As vw_ContractPaymentsByCustomerRowChangeEventHandler

        Friend Sub New()
            MyBase.New("vw_ContractPaymentsByCustomer")
            Me.InitClass
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Friend ReadOnly Property ACC_BALColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("ACC_BAL")
            End Get
        End Property
        Friend ReadOnly Property ACC_STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("ACC_STATUS")
            End Get
        End Property
        Friend ReadOnly Property AMOUNT_PAIDColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("AMOUNT_PAID")
            End Get
        End Property
        Friend ReadOnly Property CONTRCT_CUSTColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CONTRCT_CUST")
            End Get
        End Property
        Friend ReadOnly Property CUST_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_ADDRESS")
            End Get
        End Property
        Friend ReadOnly Property CUST_CELL_TELColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_CELL_TEL")
            End Get
        End Property
        Friend ReadOnly Property CUST_COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_COMMENTS")
            End Get
        End Property
        Friend ReadOnly Property CUST_DOBColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_DOB")
            End Get
        End Property
        Friend ReadOnly Property CUST_EMAILColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_EMAIL")
            End Get
        End Property
        Friend ReadOnly Property CUST_FAX_TELColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_FAX_TEL")
            End Get
        End Property
        Friend ReadOnly Property CUST_HOME_TELColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_HOME_TEL")
            End Get
        End Property
        Friend ReadOnly Property CUST_ID_NOColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_ID_NO")
            End Get
        End Property
        Friend ReadOnly Property CUST_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_NAME")
            End Get
        End Property
        Friend ReadOnly Property CUST_OFF_NOColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_OFF_NO")
            End Get
        End Property
        Friend ReadOnly Property CUST_PHOTOColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_PHOTO")
            End Get
        End Property
        Friend ReadOnly Property CUST_PINColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_PIN")
            End Get
        End Property
        Friend ReadOnly Property CUST_SURNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_SURNAME")
            End Get
        End Property
        Friend ReadOnly Property CUST_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_TYPE")
            End Get
        End Property
        Friend ReadOnly Property JOIN_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("JOIN_DTE")
            End Get
        End Property
        Friend ReadOnly Property PAYMENT_IDColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("PAYMENT_ID")
            End Get
        End Property
        Friend ReadOnly Property PC_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("PC_NAME")
            End Get
        End Property
        Friend ReadOnly Property PLAN_IDColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("PLAN_ID")
            End Get
        End Property
        Friend ReadOnly Property PLAN_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("PLAN_NAME")
            End Get
        End Property
        Friend ReadOnly Property STORE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("STORE_NAME")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CONTRACT_PAYMENT_TRANS_CUST_REFColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CONTRACT_PAYMENT_TRANS.CUST_REF")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CONTRACT_PAYMENT_TRANS_LAST_UPD_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CONTRACT_PAYMENT_TRANS.LAST_UPD_DTE")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CONTRACT_PAYMENT_TRANS_LAST_UPD_PSNColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CONTRACT_PAYMENT_TRANS.LAST_UPD_PSN")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CUSTOMERS_CUST_REFColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CUSTOMERS.CUST_REF")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CUSTOMERS_LAST_UPD_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CUSTOMERS.LAST_UPD_DTE")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CUSTOMERS_LAST_UPD_PSNColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CUSTOMERS.LAST_UPD_PSN")
            End Get
        End Property
    End Class

    Public Class vw_ContractPaymentsByCustomerRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As vw_ContractPaymentsByCustomerRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As vw_ContractPaymentsByCustomerRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As vw_ContractPaymentsByCustomerRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class vw_BalanceAdjustmentsByCustomerDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("vw_BalanceAdjustmentsByCustomer")
            Me.InitClass
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("ACC_BAL", GetType(Decimal))
            MyBase.Columns.Add("ACC_STATUS", GetType(Boolean))
            MyBase.Columns.Add("CONTRCT_CUST", GetType(Boolean))
            MyBase.Columns.Add("CUST_ADDRESS", GetType(String))
            MyBase.Columns.Add("CUST_ADJ_ID", GetType(Integer))
            MyBase.Columns.Add("CUST_CELL_TEL", GetType(String))
            MyBase.Columns.Add("CUST_COMMENTS", GetType(String))
            MyBase.Columns.Add("CUST_DOB", GetType(Date))
            MyBase.Columns.Add("CUST_EMAIL", GetType(String))
            MyBase.Columns.Add("CUST_FAX_TEL", GetType(String))
            MyBase.Columns.Add("CUST_HOME_TEL", GetType(String))
            MyBase.Columns.Add("CUST_ID_NO", GetType(String))
            MyBase.Columns.Add("CUST_OFF_NO", GetType(String))
            MyBase.Columns.Add("CUST_PHOTO", GetType(String))
            MyBase.Columns.Add("CUST_PIN", GetType(String))
            MyBase.Columns.Add("CUST_SURNAME", GetType(String))
            MyBase.Columns.Add("CUST_TYPE", GetType(String))
            MyBase.Columns.Add("JOIN_DTE", GetType(Date))
            MyBase.Columns.Add("NEWBAL", GetType(Decimal))
            MyBase.Columns.Add("OLDBAL", GetType(Decimal))
            MyBase.Columns.Add("PC_NAME", GetType(String))
            MyBase.Columns.Add("PLAN_ID", GetType(Integer))
            MyBase.Columns.Add("REASON", GetType(String))
            MyBase.Columns.Add("STORE_NAME", GetType(String))
            MyBase.Columns.Add("VJ_CUSTOMERS.CUST_NAME", GetType(String))
            MyBase.Columns.Add("VJ_CUSTOMERS.CUST_REF", GetType(Integer))
            MyBase.Columns.Add("VJ_CUSTOMERS.LAST_UPD_DTE", GetType(Date))
            MyBase.Columns.Add("VJ_CUSTOMERS.LAST_UPD_PSN", GetType(String))
            MyBase.Columns.Add("VJ_CUST_BALANCE_ADJUSTMENTS.CUST_NAME", GetType(String))
            MyBase.Columns.Add("VJ_CUST_BALANCE_ADJUSTMENTS.CUST_REF", GetType(Integer))
            MyBase.Columns.Add("VJ_CUST_BALANCE_ADJUSTMENTS.LAST_UPD_DTE", GetType(Date))
            MyBase.Columns.Add("VJ_CUST_BALANCE_ADJUSTMENTS.LAST_UPD_PSN", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_BalanceAdjustmentsByCustomerRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_BalanceAdjustmentsByCustomerRow)
        End Function

        Friend ReadOnly Property ACC_BALColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("ACC_BAL")
            End Get
        End Property
        Friend ReadOnly Property ACC_STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("ACC_STATUS")
            End Get
        End Property
        Friend ReadOnly Property CONTRCT_CUSTColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CONTRCT_CUST")
            End Get
        End Property
        Friend ReadOnly Property CUST_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_ADDRESS")
            End Get
        End Property
        Friend ReadOnly Property CUST_ADJ_IDColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_ADJ_ID")
            End Get
        End Property
        Friend ReadOnly Property CUST_CELL_TELColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_CELL_TEL")
            End Get
        End Property
        Friend ReadOnly Property CUST_COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_COMMENTS")
            End Get
        End Property
        Friend ReadOnly Property CUST_DOBColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_DOB")
            End Get
        End Property
        Friend ReadOnly Property CUST_EMAILColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_EMAIL")
            End Get
        End Property
        Friend ReadOnly Property CUST_FAX_TELColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_FAX_TEL")
            End Get
        End Property
        Friend ReadOnly Property CUST_HOME_TELColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_HOME_TEL")
            End Get
        End Property
        Friend ReadOnly Property CUST_ID_NOColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_ID_NO")
            End Get
        End Property
        Friend ReadOnly Property CUST_OFF_NOColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_OFF_NO")
            End Get
        End Property
        Friend ReadOnly Property CUST_PHOTOColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_PHOTO")
            End Get
        End Property
        Friend ReadOnly Property CUST_PINColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_PIN")
            End Get
        End Property
        Friend ReadOnly Property CUST_SURNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_SURNAME")
            End Get
        End Property
        Friend ReadOnly Property CUST_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_TYPE")
            End Get
        End Property
        Friend ReadOnly Property JOIN_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("JOIN_DTE")
            End Get
        End Property
        Friend ReadOnly Property NEWBALColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("NEWBAL")
            End Get
        End Property
        Friend ReadOnly Property OLDBALColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("OLDBAL")
            End Get
        End Property
        Friend ReadOnly Property PC_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("PC_NAME")
            End Get
        End Property
        Friend ReadOnly Property PLAN_IDColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("PLAN_ID")
            End Get
        End Property
        Friend ReadOnly Property REASONColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("REASON")
            End Get
        End Property
        Friend ReadOnly Property STORE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("STORE_NAME")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CUSTOMERS_CUST_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CUSTOMERS.CUST_NAME")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CUSTOMERS_CUST_REFColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CUSTOMERS.CUST_REF")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CUSTOMERS_LAST_UPD_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CUSTOMERS.LAST_UPD_DTE")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CUSTOMERS_LAST_UPD_PSNColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CUSTOMERS.LAST_UPD_PSN")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CUST_BALANCE_ADJUSTMENTS_CUST_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CUST_BALANCE_ADJUSTMENTS.CUST_NAME")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CUST_BALANCE_ADJUSTMENTS_CUST_REFColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CUST_BALANCE_ADJUSTMENTS.CUST_REF")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CUST_BALANCE_ADJUSTMENTS_LAST_UPD_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CUST_BALANCE_ADJUSTMENTS.LAST_UPD_DTE")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CUST_BALANCE_ADJUSTMENTS_LAST_UPD_PSNColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CUST_BALANCE_ADJUSTMENTS.LAST_UPD_PSN")
            End Get
        End Property
    End Class

    Partial Public Class vw_BalanceAdjustmentsByCustomerRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw_BalanceAdjustmentsByCustomer = CType(Me.Table,vw_BalanceAdjustmentsByCustomerDataTable)
        End Sub
    End Class

    Public Class vw_BalanceAdjustmentsByCustomerRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class vwAuthRentersByCustomerDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("vwAuthRentersByCustomer")
            Me.InitClass
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("ACC_BAL", GetType(Decimal))
            MyBase.Columns.Add("ACC_STATUS", GetType(Boolean))
            MyBase.Columns.Add("AUTH_CELL", GetType(String))
            MyBase.Columns.Add("AUTH_NAME", GetType(String))
            MyBase.Columns.Add("AUTH_PERNTL_CONTROL", GetType(String))
            MyBase.Columns.Add("AUTH_PHOTO", GetType(String))
            MyBase.Columns.Add("AUTH_SURNAME", GetType(String))
            MyBase.Columns.Add("CONTRCT_CUST", GetType(Boolean))
            MyBase.Columns.Add("CUST_ADDRESS", GetType(String))
            MyBase.Columns.Add("CUST_CELL_TEL", GetType(String))
            MyBase.Columns.Add("CUST_COMMENTS", GetType(String))
            MyBase.Columns.Add("CUST_DOB", GetType(Date))
            MyBase.Columns.Add("CUST_EMAIL", GetType(String))
            MyBase.Columns.Add("CUST_FAX_TEL", GetType(String))
            MyBase.Columns.Add("CUST_HOME_TEL", GetType(String))
            MyBase.Columns.Add("CUST_ID_NO", GetType(String))
            MyBase.Columns.Add("CUST_NAME", GetType(String))
            MyBase.Columns.Add("CUST_OFF_NO", GetType(String))
            MyBase.Columns.Add("CUST_PHOTO", GetType(String))
            MyBase.Columns.Add("CUST_PIN", GetType(String))
            MyBase.Columns.Add("CUST_SURNAME", GetType(String))
            MyBase.Columns.Add("CUST_TYPE", GetType(String))
            MyBase.Columns.Add("JOIN_DTE", GetType(Date))
            MyBase.Columns.Add("PC_NAME", GetType(String))
            MyBase.Columns.Add("PLAN_ID", GetType(Integer))
            MyBase.Columns.Add("STORE_NAME", GetType(String))
            MyBase.Columns.Add("VJ_AUTH_RENTERS.CUST_REF", GetType(Integer))
            MyBase.Columns.Add("VJ_AUTH_RENTERS.LAST_UPD_DTE", GetType(Date))
            MyBase.Columns.Add("VJ_AUTH_RENTERS.LAST_UPD_PSN", GetType(String))
            MyBase.Columns.Add("VJ_CUSTOMERS.CUST_REF", GetType(Integer))
            MyBase.Columns.Add("VJ_CUSTOMERS.LAST_UPD_DTE", GetType(Date))
            MyBase.Columns.Add("VJ_CUSTOMERS.LAST_UPD_PSN", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vwAuthRentersByCustomerRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vwAuthRentersByCustomerRow)
        End Function

        Friend ReadOnly Property ACC_BALColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("ACC_BAL")
            End Get
        End Property
        Friend ReadOnly Property ACC_STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("ACC_STATUS")
            End Get
        End Property
        Friend ReadOnly Property AUTH_CELLColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("AUTH_CELL")
            End Get
        End Property
        Friend ReadOnly Property AUTH_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("AUTH_NAME")
            End Get
        End Property
        Friend ReadOnly Property AUTH_PERNTL_CONTROLColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("AUTH_PERNTL_CONTROL")
            End Get
        End Property
        Friend ReadOnly Property AUTH_PHOTOColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("AUTH_PHOTO")
            End Get
        End Property
        Friend ReadOnly Property AUTH_SURNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("AUTH_SURNAME")
            End Get
        End Property
        Friend ReadOnly Property CONTRCT_CUSTColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CONTRCT_CUST")
            End Get
        End Property
        Friend ReadOnly Property CUST_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_ADDRESS")
            End Get
        End Property
        Friend ReadOnly Property CUST_CELL_TELColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_CELL_TEL")
            End Get
        End Property
        Friend ReadOnly Property CUST_COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_COMMENTS")
            End Get
        End Property
        Friend ReadOnly Property CUST_DOBColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_DOB")
            End Get
        End Property
        Friend ReadOnly Property CUST_EMAILColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_EMAIL")
            End Get
        End Property
        Friend ReadOnly Property CUST_FAX_TELColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_FAX_TEL")
            End Get
        End Property
        Friend ReadOnly Property CUST_HOME_TELColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_HOME_TEL")
            End Get
        End Property
        Friend ReadOnly Property CUST_ID_NOColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_ID_NO")
            End Get
        End Property
        Friend ReadOnly Property CUST_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_NAME")
            End Get
        End Property
        Friend ReadOnly Property CUST_OFF_NOColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_OFF_NO")
            End Get
        End Property
        Friend ReadOnly Property CUST_PHOTOColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_PHOTO")
            End Get
        End Property
        Friend ReadOnly Property CUST_PINColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_PIN")
            End Get
        End Property
        Friend ReadOnly Property CUST_SURNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_SURNAME")
            End Get
        End Property
        Friend ReadOnly Property CUST_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_TYPE")
            End Get
        End Property
        Friend ReadOnly Property JOIN_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("JOIN_DTE")
            End Get
        End Property
        Friend ReadOnly Property PC_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("PC_NAME")
            End Get
        End Property
        Friend ReadOnly Property PLAN_IDColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("PLAN_ID")
            End Get
        End Property
        Friend ReadOnly Property STORE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("STORE_NAME")
            End Get
        End Property
        Friend ReadOnly Property _VJ_AUTH_RENTERS_CUST_REFColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_AUTH_RENTERS.CUST_REF")
            End Get
        End Property
        Friend ReadOnly Property _VJ_AUTH_RENTERS_LAST_UPD_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_AUTH_RENTERS.LAST_UPD_DTE")
            End Get
        End Property
        Friend ReadOnly Property _VJ_AUTH_RENTERS_LAST_UPD_PSNColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_AUTH_RENTERS.LAST_UPD_PSN")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CUSTOMERS_CUST_REFColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CUSTOMERS.CUST_REF")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CUSTOMERS_LAST_UPD_DTEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CUSTOMERS.LAST_UPD_DTE")
            End Get
        End Property
        Friend ReadOnly Property _VJ_CUSTOMERS_LAST_UPD_PSNColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("VJ_CUSTOMERS.LAST_UPD_PSN")
            End Get
        End Property
    End Class

    Partial Public Class vwAuthRentersByCustomerRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevwAuthRentersByCustomer = CType(Me.Table,vwAuthRentersByCustomerDataTable)
        End Sub
    End Class

    Public Class vwAuthRentersByCustomerRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class vw_WishlistsDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("vw_Wishlists")
            Me.InitClass
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("ACC_BAL", GetType(Decimal))
            MyBase.Columns.Add("ACC_STATUS", GetType(Boolean))
            MyBase.Columns.Add("CUST_ADDRESS", GetType(String))
            MyBase.Columns.Add("CUST_CELL_TEL", GetType(String))
            MyBase.Columns.Add("CUST_EMAIL", GetType(String))
            MyBase.Columns.Add("CUST_HOME_TEL", GetType(String))
            MyBase.Columns.Add("CUST_ID_NO", GetType(String))
            MyBase.Columns.Add("CUST_NAME", GetType(String))
            MyBase.Columns.Add("CUST_REF", GetType(Integer))
            MyBase.Columns.Add("CUST_SURNAME", GetType(String))
            MyBase.Columns.Add("RENTAL_TYPE", GetType(String))
            MyBase.Columns.Add("RENTL_ID", GetType(Integer))
            MyBase.Columns.Add("TITLE", GetType(String))
            MyBase.Columns.Add("TOTAL_COPIES", GetType(Integer))
            MyBase.Columns.Add("TOTAL_IN", GetType(Integer))
            MyBase.Columns.Add("WISHLIST_ID", GetType(Integer))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_WishlistsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_WishlistsRow)
        End Function

        Friend ReadOnly Property ACC_BALColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("ACC_BAL")
            End Get
        End Property
        Friend ReadOnly Property ACC_STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("ACC_STATUS")
            End Get
        End Property
        Friend ReadOnly Property CUST_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_ADDRESS")
            End Get
        End Property
        Friend ReadOnly Property CUST_CELL_TELColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_CELL_TEL")
            End Get
        End Property
        Friend ReadOnly Property CUST_EMAILColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_EMAIL")
            End Get
        End Property
        Friend ReadOnly Property CUST_HOME_TELColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_HOME_TEL")
            End Get
        End Property
        Friend ReadOnly Property CUST_ID_NOColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_ID_NO")
            End Get
        End Property
        Friend ReadOnly Property CUST_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_NAME")
            End Get
        End Property
        Friend ReadOnly Property CUST_REFColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_REF")
            End Get
        End Property
        Friend ReadOnly Property CUST_SURNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("CUST_SURNAME")
            End Get
        End Property
        Friend ReadOnly Property RENTAL_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("RENTAL_TYPE")
            End Get
        End Property
        Friend ReadOnly Property RENTL_IDColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("RENTL_ID")
            End Get
        End Property
        Friend ReadOnly Property TITLEColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("TITLE")
            End Get
        End Property
        Friend ReadOnly Property TOTAL_COPIESColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("TOTAL_COPIES")
            End Get
        End Property
        Friend ReadOnly Property TOTAL_INColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("TOTAL_IN")
            End Get
        End Property
        Friend ReadOnly Property WISHLIST_IDColumn() As Global.System.Data.DataColumn
            Get
                Return MyBase.Columns("WISHLIST_ID")
            End Get
        End Property
    End Class

    Partial Public Class vw_WishlistsRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw_Wishlists = CType(Me.Table,vw_WishlistsDataTable)
        End Sub
    End Class
End Class
