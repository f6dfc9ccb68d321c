Partial Public Class ds_Customers_AllCustomers
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New
        Me.DataSetName = "ds_Customers_AllCustomers"
        MyBase.Tables.AddRange(New Global.System.Data.DataTable() { _
                    New DS_AllVideoJunky.VJ_CUSTOMERSDataTable, _
                    New DS_AllVideoJunky.VJ_STORE_INFODataTable, _
                    New DS_AllVideoJunky.VJ_AUTH_RENTERSDataTable, _
                    New DS_AllVideoJunky.VJ_RENTAL_TRANS_FINESDataTable, _
                    New DS_AllVideoJunky.VJ_CUST_BALANCE_ADJUSTMENTSDataTable, _
                    New DS_AllVideoJunky.VJ_CONTRACT_PAYMENT_TRANSDataTable})
    End Sub

    Public ReadOnly Property VJ_CUSTOMERS() As DS_AllVideoJunky.VJ_CUSTOMERSDataTable
        Get
            Return CType(MyBase.Tables("VJ_CUSTOMERS"),DS_AllVideoJunky.VJ_CUSTOMERSDataTable)
        End Get
    End Property

    Public ReadOnly Property VJ_STORE_INFO() As DS_AllVideoJunky.VJ_STORE_INFODataTable
        Get
            Return CType(MyBase.Tables("VJ_STORE_INFO"),DS_AllVideoJunky.VJ_STORE_INFODataTable)
        End Get
    End Property

    Public ReadOnly Property VJ_AUTH_RENTERS() As DS_AllVideoJunky.VJ_AUTH_RENTERSDataTable
        Get
            Return CType(MyBase.Tables("VJ_AUTH_RENTERS"),DS_AllVideoJunky.VJ_AUTH_RENTERSDataTable)
        End Get
    End Property

    Public ReadOnly Property VJ_RENTAL_TRANS_FINES() As DS_AllVideoJunky.VJ_RENTAL_TRANS_FINESDataTable
        Get
            Return CType(MyBase.Tables("VJ_RENTAL_TRANS_FINES"),DS_AllVideoJunky.VJ_RENTAL_TRANS_FINESDataTable)
        End Get
    End Property

    Public ReadOnly Property VJ_CUST_BALANCE_ADJUSTMENTS() As DS_AllVideoJunky.VJ_CUST_BALANCE_ADJUSTMENTSDataTable
        Get
            Return CType(MyBase.Tables("VJ_CUST_BALANCE_ADJUSTMENTS"),DS_AllVideoJunky.VJ_CUST_BALANCE_ADJUSTMENTSDataTable)
        End Get
    End Property

    Public ReadOnly Property VJ_CONTRACT_PAYMENT_TRANS() As DS_AllVideoJunky.VJ_CONTRACT_PAYMENT_TRANSDataTable
        Get
            Return CType(MyBase.Tables("VJ_CONTRACT_PAYMENT_TRANS"),DS_AllVideoJunky.VJ_CONTRACT_PAYMENT_TRANSDataTable)
        End Get
    End Property
End Class
