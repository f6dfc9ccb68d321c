Partial Public Class DS_AllVideoJunky
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vw_ContractPaymentsByCustomerDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private Sub InitClass()
            Me.columnACC_BAL = New Global.System.Data.DataColumn("ACC_BAL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACC_BAL)
            Me.columnACC_STATUS = New Global.System.Data.DataColumn("ACC_STATUS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACC_STATUS)
            Me.columnAMOUNT_PAID = New Global.System.Data.DataColumn("AMOUNT_PAID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAMOUNT_PAID)
            Me.columnCONTRCT_CUST = New Global.System.Data.DataColumn("CONTRCT_CUST", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTRCT_CUST)
            Me.columnCUST_ADDRESS = New Global.System.Data.DataColumn("CUST_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_ADDRESS)
            Me.columnCUST_CELL_TEL = New Global.System.Data.DataColumn("CUST_CELL_TEL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_CELL_TEL)
            Me.columnCUST_COMMENTS = New Global.System.Data.DataColumn("CUST_COMMENTS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_COMMENTS)
            Me.columnCUST_DOB = New Global.System.Data.DataColumn("CUST_DOB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_DOB)
            Me.columnCUST_EMAIL = New Global.System.Data.DataColumn("CUST_EMAIL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_EMAIL)
            Me.columnCUST_FAX_TEL = New Global.System.Data.DataColumn("CUST_FAX_TEL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_FAX_TEL)
            Me.columnCUST_HOME_TEL = New Global.System.Data.DataColumn("CUST_HOME_TEL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_HOME_TEL)
            Me.columnCUST_ID_NO = New Global.System.Data.DataColumn("CUST_ID_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_ID_NO)
            Me.columnCUST_NAME = New Global.System.Data.DataColumn("CUST_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_NAME)
            Me.columnCUST_OFF_NO = New Global.System.Data.DataColumn("CUST_OFF_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_OFF_NO)
            Me.columnCUST_PHOTO = New Global.System.Data.DataColumn("CUST_PHOTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_PHOTO)
            Me.columnCUST_PIN = New Global.System.Data.DataColumn("CUST_PIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_PIN)
            Me.columnCUST_SURNAME = New Global.System.Data.DataColumn("CUST_SURNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_SURNAME)
            Me.columnCUST_TYPE = New Global.System.Data.DataColumn("CUST_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_TYPE)
            Me.columnJOIN_DTE = New Global.System.Data.DataColumn("JOIN_DTE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJOIN_DTE)
            Me.columnPAYMENT_ID = New Global.System.Data.DataColumn("PAYMENT_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYMENT_ID)
            Me.columnPC_NAME = New Global.System.Data.DataColumn("PC_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPC_NAME)
            Me.columnPLAN_ID = New Global.System.Data.DataColumn("PLAN_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLAN_ID)
            Me.columnPLAN_NAME = New Global.System.Data.DataColumn("PLAN_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLAN_NAME)
            Me.columnSTORE_NAME = New Global.System.Data.DataColumn("STORE_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTORE_NAME)
            Me.column_VJ_CONTRACT_PAYMENT_TRANS_CUST_REF = New Global.System.Data.DataColumn("VJ_CONTRACT_PAYMENT_TRANS.CUST_REF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_VJ_CONTRACT_PAYMENT_TRANS_CUST_REF)
            Me.column_VJ_CONTRACT_PAYMENT_TRANS_LAST_UPD_DTE = New Global.System.Data.DataColumn("VJ_CONTRACT_PAYMENT_TRANS.LAST_UPD_DTE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_VJ_CONTRACT_PAYMENT_TRANS_LAST_UPD_DTE)
            Me.column_VJ_CONTRACT_PAYMENT_TRANS_LAST_UPD_PSN = New Global.System.Data.DataColumn("VJ_CONTRACT_PAYMENT_TRANS.LAST_UPD_PSN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_VJ_CONTRACT_PAYMENT_TRANS_LAST_UPD_PSN)
            Me.column_VJ_CUSTOMERS_CUST_REF = New Global.System.Data.DataColumn("VJ_CUSTOMERS.CUST_REF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_VJ_CUSTOMERS_CUST_REF)
            Me.column_VJ_CUSTOMERS_LAST_UPD_DTE = New Global.System.Data.DataColumn("VJ_CUSTOMERS.LAST_UPD_DTE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_VJ_CUSTOMERS_LAST_UPD_DTE)
            Me.column_VJ_CUSTOMERS_LAST_UPD_PSN = New Global.System.Data.DataColumn("VJ_CUSTOMERS.LAST_UPD_PSN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_VJ_CUSTOMERS_LAST_UPD_PSN)
            Me.columnPAYMENT_ID.AutoIncrement = True
            Me.column_VJ_CUSTOMERS_CUST_REF.AutoIncrement = True
        End Sub
        
        Public Function Newvw_ContractPaymentsByCustomerRow() As vw_ContractPaymentsByCustomerRow
            Return CType(Me.NewRow,vw_ContractPaymentsByCustomerRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_ContractPaymentsByCustomerRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_ContractPaymentsByCustomerRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent vw_ContractPaymentsByCustomerRowChanged(Me, New vw_ContractPaymentsByCustomerRowChangeEvent(CType(e.Row,vw_ContractPaymentsByCustomerRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent vw_ContractPaymentsByCustomerRowChanging(Me, New vw_ContractPaymentsByCustomerRowChangeEvent(CType(e.Row,vw_ContractPaymentsByCustomerRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent vw_ContractPaymentsByCustomerRowDeleted(Me, New vw_ContractPaymentsByCustomerRowChangeEvent(CType(e.Row,vw_ContractPaymentsByCustomerRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent vw_ContractPaymentsByCustomerRowDeleting(Me, New vw_ContractPaymentsByCustomerRowChangeEvent(CType(e.Row,vw_ContractPaymentsByCustomerRow), e.Action))
        End Sub
        
        Public Sub Removevw_ContractPaymentsByCustomerRow(ByVal row As vw_ContractPaymentsByCustomerRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class vw_ContractPaymentsByCustomerRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw_ContractPaymentsByCustomer As vw_ContractPaymentsByCustomerDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw_ContractPaymentsByCustomer = CType(Me.Table,vw_ContractPaymentsByCustomerDataTable)
        End Sub
        
        Public Property ACC_BAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.ACC_BALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.ACC_BALColumn) = value
            End Set
        End Property
        
        Public Property ACC_STATUS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.ACC_STATUSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.ACC_STATUSColumn) = value
            End Set
        End Property
        
        Public Property AMOUNT_PAID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.AMOUNT_PAIDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.AMOUNT_PAIDColumn) = value
            End Set
        End Property
        
        Public Property CONTRCT_CUST() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CONTRCT_CUSTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CONTRCT_CUSTColumn) = value
            End Set
        End Property
        
        Public Property CUST_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CUST_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CUST_ADDRESSColumn) = value
            End Set
        End Property
        
        Public Property CUST_CELL_TEL() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CUST_CELL_TELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CUST_CELL_TELColumn) = value
            End Set
        End Property
        
        Public Property CUST_COMMENTS() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CUST_COMMENTSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CUST_COMMENTSColumn) = value
            End Set
        End Property
        
        Public Property CUST_DOB() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CUST_DOBColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CUST_DOBColumn) = value
            End Set
        End Property
        
        Public Property CUST_EMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CUST_EMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CUST_EMAILColumn) = value
            End Set
        End Property
        
        Public Property CUST_FAX_TEL() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CUST_FAX_TELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CUST_FAX_TELColumn) = value
            End Set
        End Property
        
        Public Property CUST_HOME_TEL() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CUST_HOME_TELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CUST_HOME_TELColumn) = value
            End Set
        End Property
        
        Public Property CUST_ID_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CUST_ID_NOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CUST_ID_NOColumn) = value
            End Set
        End Property
        
        Public Property CUST_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CUST_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CUST_NAMEColumn) = value
            End Set
        End Property
        
        Public Property CUST_OFF_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CUST_OFF_NOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CUST_OFF_NOColumn) = value
            End Set
        End Property
        
        Public Property CUST_PHOTO() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CUST_PHOTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CUST_PHOTOColumn) = value
            End Set
        End Property
        
        Public Property CUST_PIN() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CUST_PINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CUST_PINColumn) = value
            End Set
        End Property
        
        Public Property CUST_SURNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CUST_SURNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CUST_SURNAMEColumn) = value
            End Set
        End Property
        
        Public Property CUST_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.CUST_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.CUST_TYPEColumn) = value
            End Set
        End Property
        
        Public Property JOIN_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.JOIN_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.JOIN_DTEColumn) = value
            End Set
        End Property
        
        Public Property PAYMENT_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.PAYMENT_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.PAYMENT_IDColumn) = value
            End Set
        End Property
        
        Public Property PC_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.PC_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.PC_NAMEColumn) = value
            End Set
        End Property
        
        Public Property PLAN_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.PLAN_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.PLAN_IDColumn) = value
            End Set
        End Property
        
        Public Property PLAN_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.PLAN_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.PLAN_NAMEColumn) = value
            End Set
        End Property
        
        Public Property STORE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer.STORE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer.STORE_NAMEColumn) = value
            End Set
        End Property
        
        Public Property _VJ_CONTRACT_PAYMENT_TRANS_CUST_REF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer._VJ_CONTRACT_PAYMENT_TRANS_CUST_REFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer._VJ_CONTRACT_PAYMENT_TRANS_CUST_REFColumn) = value
            End Set
        End Property
        
        Public Property _VJ_CONTRACT_PAYMENT_TRANS_LAST_UPD_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer._VJ_CONTRACT_PAYMENT_TRANS_LAST_UPD_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer._VJ_CONTRACT_PAYMENT_TRANS_LAST_UPD_DTEColumn) = value
            End Set
        End Property
        
        Public Property _VJ_CONTRACT_PAYMENT_TRANS_LAST_UPD_PSN() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer._VJ_CONTRACT_PAYMENT_TRANS_LAST_UPD_PSNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer._VJ_CONTRACT_PAYMENT_TRANS_LAST_UPD_PSNColumn) = value
            End Set
        End Property
        
        Public Property _VJ_CUSTOMERS_CUST_REF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer._VJ_CUSTOMERS_CUST_REFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer._VJ_CUSTOMERS_CUST_REFColumn) = value
            End Set
        End Property
        
        Public Property _VJ_CUSTOMERS_LAST_UPD_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_ContractPaymentsByCustomer._VJ_CUSTOMERS_LAST_UPD_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_ContractPaymentsByCustomer._VJ_CUSTOMERS_LAST_UPD_DTEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
