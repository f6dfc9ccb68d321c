Option Strict Off
Option Explicit On

Partial Public Class DS_AllVideoJunky
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class vw_WishlistsRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw_Wishlists As vw_WishlistsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetACC_BALNull()
            Me(Me.tablevw_Wishlists.ACC_BALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsACC_STATUSNull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.ACC_STATUSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetACC_STATUSNull()
            Me(Me.tablevw_Wishlists.ACC_STATUSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCUST_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.CUST_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCUST_ADDRESSNull()
            Me(Me.tablevw_Wishlists.CUST_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCUST_CELL_TELNull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.CUST_CELL_TELColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCUST_CELL_TELNull()
            Me(Me.tablevw_Wishlists.CUST_CELL_TELColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCUST_EMAILNull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.CUST_EMAILColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCUST_EMAILNull()
            Me(Me.tablevw_Wishlists.CUST_EMAILColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCUST_HOME_TELNull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.CUST_HOME_TELColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCUST_HOME_TELNull()
            Me(Me.tablevw_Wishlists.CUST_HOME_TELColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCUST_ID_NONull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.CUST_ID_NOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCUST_ID_NONull()
            Me(Me.tablevw_Wishlists.CUST_ID_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCUST_NAMENull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.CUST_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCUST_NAMENull()
            Me(Me.tablevw_Wishlists.CUST_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCUST_REFNull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.CUST_REFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCUST_REFNull()
            Me(Me.tablevw_Wishlists.CUST_REFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCUST_SURNAMENull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.CUST_SURNAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCUST_SURNAMENull()
            Me(Me.tablevw_Wishlists.CUST_SURNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRENTAL_TYPENull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.RENTAL_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRENTAL_TYPENull()
            Me(Me.tablevw_Wishlists.RENTAL_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRENTL_IDNull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.RENTL_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRENTL_IDNull()
            Me(Me.tablevw_Wishlists.RENTL_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTITLENull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.TITLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTITLENull()
            Me(Me.tablevw_Wishlists.TITLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOTAL_COPIESNull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.TOTAL_COPIESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOTAL_COPIESNull()
            Me(Me.tablevw_Wishlists.TOTAL_COPIESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOTAL_INNull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.TOTAL_INColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOTAL_INNull()
            Me(Me.tablevw_Wishlists.TOTAL_INColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWISHLIST_IDNull() As Boolean
            Return Me.IsNull(Me.tablevw_Wishlists.WISHLIST_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWISHLIST_IDNull()
            Me(Me.tablevw_Wishlists.WISHLIST_IDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class vw_WishlistsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As vw_WishlistsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As vw_WishlistsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As vw_WishlistsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub vw_WishlistsRowChangeEventHandler(ByVal sender As Object, ByVal e As vw_WishlistsRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_CUST_BALANCE_ADJUSTMENTSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_CUST_BALANCE_ADJUSTMENTSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub vw_BalanceAdjustmentsByCustomerRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.vw_BalanceAdjustmentsByCustomerRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub vw_RentalItemsRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.vw_RentalItemsRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub vw_ProfitOnRentalsRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.vw_ProfitOnRentalsRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub vw_ProfitOnTitlesRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.vw_ProfitOnTitlesRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub vw_CustomerFinesRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.vw_CustomerFinesRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub vw_ContractPaymentsByCustomerRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.vw_ContractPaymentsByCustomerRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub vw_Revenue_IncomeStatementRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.vw_Revenue_IncomeStatementRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub vw_RentalTransactionsRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.vw_RentalTransactionsRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub vw_OutRentalsRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.vw_OutRentalsRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_CONTRACT_PAYMENT_TRANSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_CONTRACT_PAYMENT_TRANSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_RENTAL_CATEGORIESRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_RENTAL_CATEGORIESRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_RENTAL_ITEMSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_RENTAL_ITEMSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_AUTH_RENTERSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_AUTH_RENTERSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_CONTRACT_PLANSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_CONTRACT_PLANSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_TAX_OPTIONSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_TAX_OPTIONSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_LIST_LOOKUPSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_LIST_LOOKUPSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_VOIDED_TRANSACTIONSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_VOIDED_TRANSACTIONSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_RESERVATIONSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_RESERVATIONSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_STORE_INFORowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_STORE_INFORowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_CUSTOMERSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_CUSTOMERSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_CUSTOMER_DISCOUNTSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_CUSTOMER_DISCOUNTSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_RENTAL_TRANS_ITEMSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_RENTAL_TRANS_ITEMSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_RENTAL_TRANS_HEADERRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_RENTAL_TRANS_HEADERRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_RENTAL_TRANS_FINESRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_RENTAL_TRANS_FINESRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_RENTAL_SWAP_HISTORYRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_RENTAL_SWAP_HISTORYRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_CONTRACT_PLAN_ITEMSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_CONTRACT_PLAN_ITEMSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_RENTAL_PROMOTIONSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_RENTAL_PROMOTIONSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_RENTAL_ITEM_ACTORSRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_RENTAL_ITEM_ACTORSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub VJ_RENTAL_ITEM_HEADERRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.VJ_RENTAL_ITEM_HEADERRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub vw_ITEMS_RENTED_BY_CUSTRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.vw_ITEMS_RENTED_BY_CUSTRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub vwAuthRentersByCustomerRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.vwAuthRentersByCustomerRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the RowChanging, RowChanged, RowDeleting, and RowDeleted events for the DataTable.
    '''</summary>
    Public Delegate Sub vw_Reservations_AllRowChangeEventHandler(ByVal sender As Object, ByVal e As DS_AllVideoJunky.vw_Reservations_AllRowChangeEvent)
End Class
