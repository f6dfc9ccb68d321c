Partial Public Class DS_AllVideoJunky

    Partial Public Class VJ_AUTH_RENTERSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_AUTH_RENTERS")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_AUTH_RENTERSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_AUTH_RENTERSRow)
        End Function
    End Class

    Partial Public Class VJ_AUTH_RENTERSRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_AUTH_RENTERSRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_CONTRACT_PAYMENT_TRANSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_CONTRACT_PAYMENT_TRANS")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_CONTRACT_PAYMENT_TRANSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_CONTRACT_PAYMENT_TRANSRow)
        End Function
    End Class

    Partial Public Class VJ_CONTRACT_PAYMENT_TRANSRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_CONTRACT_PAYMENT_TRANSRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_CONTRACT_PLAN_ITEMSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_CONTRACT_PLAN_ITEMS")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_CONTRACT_PLAN_ITEMSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_CONTRACT_PLAN_ITEMSRow)
        End Function
    End Class

    Partial Public Class VJ_CONTRACT_PLAN_ITEMSRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_CONTRACT_PLAN_ITEMSRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_CONTRACT_PLANSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_CONTRACT_PLANS")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_CONTRACT_PLANSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_CONTRACT_PLANSRow)
        End Function
    End Class

    Partial Public Class VJ_CONTRACT_PLANSRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_CONTRACT_PLANSRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_CUST_BALANCE_ADJUSTMENTSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_CUST_BALANCE_ADJUSTMENTS")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_CUST_BALANCE_ADJUSTMENTSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_CUST_BALANCE_ADJUSTMENTSRow)
        End Function
    End Class

    Partial Public Class VJ_CUST_BALANCE_ADJUSTMENTSRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_CUST_BALANCE_ADJUSTMENTSRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_CUSTOMER_DISCOUNTSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_CUSTOMER_DISCOUNTS")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_CUSTOMER_DISCOUNTSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_CUSTOMER_DISCOUNTSRow)
        End Function
    End Class

    Partial Public Class VJ_CUSTOMER_DISCOUNTSRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_CUSTOMER_DISCOUNTSRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_LIST_LOOKUPSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_LIST_LOOKUPS")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_LIST_LOOKUPSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_LIST_LOOKUPSRow)
        End Function
    End Class

    Partial Public Class VJ_LIST_LOOKUPSRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_LIST_LOOKUPSRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_RENTAL_CATEGORIESDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_RENTAL_CATEGORIES")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_RENTAL_CATEGORIESRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_RENTAL_CATEGORIESRow)
        End Function
    End Class

    Partial Public Class VJ_RENTAL_CATEGORIESRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_RENTAL_CATEGORIESRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_RENTAL_ITEM_ACTORSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_RENTAL_ITEM_ACTORS")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_RENTAL_ITEM_ACTORSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_RENTAL_ITEM_ACTORSRow)
        End Function
    End Class

    Partial Public Class VJ_RENTAL_ITEM_ACTORSRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_RENTAL_ITEM_ACTORSRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_RENTAL_ITEMSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_RENTAL_ITEMS")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_RENTAL_ITEMSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_RENTAL_ITEMSRow)
        End Function
    End Class

    Partial Public Class VJ_RENTAL_ITEMSRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_RENTAL_ITEMSRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_RENTAL_PROMOTIONSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_RENTAL_PROMOTIONS")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_RENTAL_PROMOTIONSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_RENTAL_PROMOTIONSRow)
        End Function
    End Class

    Partial Public Class VJ_RENTAL_PROMOTIONSRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_RENTAL_PROMOTIONSRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_RENTAL_SWAP_HISTORYDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_RENTAL_SWAP_HISTORY")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_RENTAL_SWAP_HISTORYRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_RENTAL_SWAP_HISTORYRow)
        End Function
    End Class

    Partial Public Class VJ_RENTAL_SWAP_HISTORYRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_RENTAL_SWAP_HISTORYRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_RENTAL_TRANS_FINESDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_RENTAL_TRANS_FINES")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_RENTAL_TRANS_FINESRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_RENTAL_TRANS_FINESRow)
        End Function
    End Class

    Partial Public Class VJ_RENTAL_TRANS_FINESRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_RENTAL_TRANS_FINESRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_RENTAL_TRANS_HEADERDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_RENTAL_TRANS_HEADER")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_RENTAL_TRANS_HEADERRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_RENTAL_TRANS_HEADERRow)
        End Function
    End Class

    Partial Public Class VJ_RENTAL_TRANS_HEADERRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_RENTAL_TRANS_HEADERRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_RENTAL_TRANS_ITEMSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_RENTAL_TRANS_ITEMS")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_RENTAL_TRANS_ITEMSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_RENTAL_TRANS_ITEMSRow)
        End Function
    End Class

    Partial Public Class VJ_RENTAL_TRANS_ITEMSRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_RENTAL_TRANS_ITEMSRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_RESERVATIONSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_RESERVATIONS")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_RESERVATIONSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_RESERVATIONSRow)
        End Function
    End Class

    Partial Public Class VJ_RESERVATIONSRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_RESERVATIONSRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_STORE_INFODataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_STORE_INFO")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_STORE_INFORow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_STORE_INFORow)
        End Function
    End Class

    Partial Public Class VJ_STORE_INFORow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_STORE_INFORowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_TAX_OPTIONSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_TAX_OPTIONS")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_TAX_OPTIONSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_TAX_OPTIONSRow)
        End Function
    End Class

    Partial Public Class VJ_TAX_OPTIONSRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_TAX_OPTIONSRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class VJ_VOIDED_TRANSACTIONSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("VJ_VOIDED_TRANSACTIONS")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_VOIDED_TRANSACTIONSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_VOIDED_TRANSACTIONSRow)
        End Function
    End Class

    Partial Public Class VJ_VOIDED_TRANSACTIONSRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class VJ_VOIDED_TRANSACTIONSRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class vw_ITEMS_RENTED_BY_CUSTDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("vw_ITEMS_RENTED_BY_CUST")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_ITEMS_RENTED_BY_CUSTRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_ITEMS_RENTED_BY_CUSTRow)
        End Function
    End Class

    Partial Public Class vw_ITEMS_RENTED_BY_CUSTRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class vw_ITEMS_RENTED_BY_CUSTRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class vw_OutRentalsDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("vw_OutRentals")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_OutRentalsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_OutRentalsRow)
        End Function
    End Class

    Partial Public Class vw_OutRentalsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class vw_OutRentalsRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class vw_Reservations_AllDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("vw_Reservations_All")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_Reservations_AllRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_Reservations_AllRow)
        End Function
    End Class

    Partial Public Class vw_Reservations_AllRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class vw_Reservations_AllRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class vw_RentalTransactionsDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("vw_RentalTransactions")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_RentalTransactionsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_RentalTransactionsRow)
        End Function
    End Class

    Partial Public Class vw_RentalTransactionsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class vw_RentalTransactionsRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class vw_ProfitOnTitlesDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("vw_ProfitOnTitles")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_ProfitOnTitlesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_ProfitOnTitlesRow)
        End Function
    End Class

    Partial Public Class vw_ProfitOnTitlesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class vw_ProfitOnTitlesRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class vw_ProfitOnRentalsDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("vw_ProfitOnRentals")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_ProfitOnRentalsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_ProfitOnRentalsRow)
        End Function
    End Class

    Partial Public Class vw_ProfitOnRentalsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class vw_ProfitOnRentalsRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class vw_Revenue_IncomeStatementDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("vw_Revenue_IncomeStatement")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_Revenue_IncomeStatementRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_Revenue_IncomeStatementRow)
        End Function
    End Class

    Partial Public Class vw_Revenue_IncomeStatementRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class vw_Revenue_IncomeStatementRowChangeEvent
        Inherits Global.System.EventArgs
    End Class
End Class
