Partial Public Class DS_AllVideoJunky
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vwAuthRentersByCustomerRow
        Inherits Global.System.Data.DataRow
        
        Private tablevwAuthRentersByCustomer As vwAuthRentersByCustomerDataTable
        
        Public Property AUTH_PHOTO() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.AUTH_PHOTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.AUTH_PHOTOColumn) = value
            End Set
        End Property
        
        Public Property AUTH_SURNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.AUTH_SURNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.AUTH_SURNAMEColumn) = value
            End Set
        End Property
        
        Public Property CONTRCT_CUST() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CONTRCT_CUSTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CONTRCT_CUSTColumn) = value
            End Set
        End Property
        
        Public Property CUST_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CUST_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CUST_ADDRESSColumn) = value
            End Set
        End Property
        
        Public Property CUST_CELL_TEL() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CUST_CELL_TELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CUST_CELL_TELColumn) = value
            End Set
        End Property
        
        Public Property CUST_COMMENTS() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CUST_COMMENTSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CUST_COMMENTSColumn) = value
            End Set
        End Property
        
        Public Property CUST_DOB() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CUST_DOBColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CUST_DOBColumn) = value
            End Set
        End Property
        
        Public Property CUST_EMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CUST_EMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CUST_EMAILColumn) = value
            End Set
        End Property
        
        Public Property CUST_FAX_TEL() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CUST_FAX_TELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CUST_FAX_TELColumn) = value
            End Set
        End Property
        
        Public Property CUST_HOME_TEL() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CUST_HOME_TELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CUST_HOME_TELColumn) = value
            End Set
        End Property
        
        Public Property CUST_ID_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CUST_ID_NOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CUST_ID_NOColumn) = value
            End Set
        End Property
        
        Public Property CUST_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CUST_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CUST_NAMEColumn) = value
            End Set
        End Property
        
        Public Property CUST_OFF_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CUST_OFF_NOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CUST_OFF_NOColumn) = value
            End Set
        End Property
        
        Public Property CUST_PHOTO() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CUST_PHOTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CUST_PHOTOColumn) = value
            End Set
        End Property
        
        Public Property CUST_PIN() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CUST_PINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CUST_PINColumn) = value
            End Set
        End Property
        
        Public Property CUST_SURNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CUST_SURNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CUST_SURNAMEColumn) = value
            End Set
        End Property
        
        Public Property CUST_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.CUST_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.CUST_TYPEColumn) = value
            End Set
        End Property
        
        Public Property JOIN_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.JOIN_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.JOIN_DTEColumn) = value
            End Set
        End Property
        
        Public Property PC_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.PC_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.PC_NAMEColumn) = value
            End Set
        End Property
        
        Public Property PLAN_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.PLAN_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.PLAN_IDColumn) = value
            End Set
        End Property
        
        Public Property STORE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer.STORE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer.STORE_NAMEColumn) = value
            End Set
        End Property
        
        Public Property _VJ_AUTH_RENTERS_CUST_REF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer._VJ_AUTH_RENTERS_CUST_REFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer._VJ_AUTH_RENTERS_CUST_REFColumn) = value
            End Set
        End Property
        
        Public Property _VJ_AUTH_RENTERS_LAST_UPD_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer._VJ_AUTH_RENTERS_LAST_UPD_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer._VJ_AUTH_RENTERS_LAST_UPD_DTEColumn) = value
            End Set
        End Property
        
        Public Property _VJ_AUTH_RENTERS_LAST_UPD_PSN() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer._VJ_AUTH_RENTERS_LAST_UPD_PSNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer._VJ_AUTH_RENTERS_LAST_UPD_PSNColumn) = value
            End Set
        End Property
        
        Public Property _VJ_CUSTOMERS_CUST_REF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer._VJ_CUSTOMERS_CUST_REFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer._VJ_CUSTOMERS_CUST_REFColumn) = value
            End Set
        End Property
        
        Public Property _VJ_CUSTOMERS_LAST_UPD_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer._VJ_CUSTOMERS_LAST_UPD_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer._VJ_CUSTOMERS_LAST_UPD_DTEColumn) = value
            End Set
        End Property
        
        Public Property _VJ_CUSTOMERS_LAST_UPD_PSN() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwAuthRentersByCustomer._VJ_CUSTOMERS_LAST_UPD_PSNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwAuthRentersByCustomer._VJ_CUSTOMERS_LAST_UPD_PSNColumn) = value
            End Set
        End Property
        
        Public Function IsACC_BALNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.ACC_BALColumn)
        End Function
        
        Public Sub SetACC_BALNull()
            Me(Me.tablevwAuthRentersByCustomer.ACC_BALColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsACC_STATUSNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.ACC_STATUSColumn)
        End Function
        
        Public Sub SetACC_STATUSNull()
            Me(Me.tablevwAuthRentersByCustomer.ACC_STATUSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAUTH_CELLNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.AUTH_CELLColumn)
        End Function
        
        Public Sub SetAUTH_CELLNull()
            Me(Me.tablevwAuthRentersByCustomer.AUTH_CELLColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAUTH_NAMENull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.AUTH_NAMEColumn)
        End Function
        
        Public Sub SetAUTH_NAMENull()
            Me(Me.tablevwAuthRentersByCustomer.AUTH_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAUTH_PERNTL_CONTROLNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.AUTH_PERNTL_CONTROLColumn)
        End Function
        
        Public Sub SetAUTH_PERNTL_CONTROLNull()
            Me(Me.tablevwAuthRentersByCustomer.AUTH_PERNTL_CONTROLColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAUTH_PHOTONull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.AUTH_PHOTOColumn)
        End Function
        
        Public Sub SetAUTH_PHOTONull()
            Me(Me.tablevwAuthRentersByCustomer.AUTH_PHOTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAUTH_SURNAMENull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.AUTH_SURNAMEColumn)
        End Function
        
        Public Sub SetAUTH_SURNAMENull()
            Me(Me.tablevwAuthRentersByCustomer.AUTH_SURNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCONTRCT_CUSTNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CONTRCT_CUSTColumn)
        End Function
        
        Public Sub SetCONTRCT_CUSTNull()
            Me(Me.tablevwAuthRentersByCustomer.CONTRCT_CUSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CUST_ADDRESSColumn)
        End Function
        
        Public Sub SetCUST_ADDRESSNull()
            Me(Me.tablevwAuthRentersByCustomer.CUST_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_CELL_TELNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CUST_CELL_TELColumn)
        End Function
        
        Public Sub SetCUST_CELL_TELNull()
            Me(Me.tablevwAuthRentersByCustomer.CUST_CELL_TELColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_COMMENTSNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CUST_COMMENTSColumn)
        End Function
        
        Public Sub SetCUST_COMMENTSNull()
            Me(Me.tablevwAuthRentersByCustomer.CUST_COMMENTSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_DOBNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CUST_DOBColumn)
        End Function
        
        Public Sub SetCUST_DOBNull()
            Me(Me.tablevwAuthRentersByCustomer.CUST_DOBColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_EMAILNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CUST_EMAILColumn)
        End Function
        
        Public Sub SetCUST_EMAILNull()
            Me(Me.tablevwAuthRentersByCustomer.CUST_EMAILColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_FAX_TELNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CUST_FAX_TELColumn)
        End Function
        
        Public Sub SetCUST_FAX_TELNull()
            Me(Me.tablevwAuthRentersByCustomer.CUST_FAX_TELColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_HOME_TELNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CUST_HOME_TELColumn)
        End Function
        
        Public Sub SetCUST_HOME_TELNull()
            Me(Me.tablevwAuthRentersByCustomer.CUST_HOME_TELColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_ID_NONull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CUST_ID_NOColumn)
        End Function
        
        Public Sub SetCUST_ID_NONull()
            Me(Me.tablevwAuthRentersByCustomer.CUST_ID_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_NAMENull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CUST_NAMEColumn)
        End Function
        
        Public Sub SetCUST_NAMENull()
            Me(Me.tablevwAuthRentersByCustomer.CUST_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_OFF_NONull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CUST_OFF_NOColumn)
        End Function
        
        Public Sub SetCUST_OFF_NONull()
            Me(Me.tablevwAuthRentersByCustomer.CUST_OFF_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_PHOTONull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CUST_PHOTOColumn)
        End Function
        
        Public Sub SetCUST_PHOTONull()
            Me(Me.tablevwAuthRentersByCustomer.CUST_PHOTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_PINNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CUST_PINColumn)
        End Function
        
        Public Sub SetCUST_PINNull()
            Me(Me.tablevwAuthRentersByCustomer.CUST_PINColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_SURNAMENull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CUST_SURNAMEColumn)
        End Function
        
        Public Sub SetCUST_SURNAMENull()
            Me(Me.tablevwAuthRentersByCustomer.CUST_SURNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_TYPENull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.CUST_TYPEColumn)
        End Function
        
        Public Sub SetCUST_TYPENull()
            Me(Me.tablevwAuthRentersByCustomer.CUST_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsJOIN_DTENull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.JOIN_DTEColumn)
        End Function
        
        Public Sub SetJOIN_DTENull()
            Me(Me.tablevwAuthRentersByCustomer.JOIN_DTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPC_NAMENull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.PC_NAMEColumn)
        End Function
        
        Public Sub SetPC_NAMENull()
            Me(Me.tablevwAuthRentersByCustomer.PC_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPLAN_IDNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.PLAN_IDColumn)
        End Function
        
        Public Sub SetPLAN_IDNull()
            Me(Me.tablevwAuthRentersByCustomer.PLAN_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSTORE_NAMENull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer.STORE_NAMEColumn)
        End Function
        
        Public Sub SetSTORE_NAMENull()
            Me(Me.tablevwAuthRentersByCustomer.STORE_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_VJ_AUTH_RENTERS_CUST_REFNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer._VJ_AUTH_RENTERS_CUST_REFColumn)
        End Function
        
        Public Sub Set_VJ_AUTH_RENTERS_CUST_REFNull()
            Me(Me.tablevwAuthRentersByCustomer._VJ_AUTH_RENTERS_CUST_REFColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_VJ_AUTH_RENTERS_LAST_UPD_DTENull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer._VJ_AUTH_RENTERS_LAST_UPD_DTEColumn)
        End Function
        
        Public Sub Set_VJ_AUTH_RENTERS_LAST_UPD_DTENull()
            Me(Me.tablevwAuthRentersByCustomer._VJ_AUTH_RENTERS_LAST_UPD_DTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_VJ_AUTH_RENTERS_LAST_UPD_PSNNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer._VJ_AUTH_RENTERS_LAST_UPD_PSNColumn)
        End Function
        
        Public Sub Set_VJ_AUTH_RENTERS_LAST_UPD_PSNNull()
            Me(Me.tablevwAuthRentersByCustomer._VJ_AUTH_RENTERS_LAST_UPD_PSNColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_VJ_CUSTOMERS_CUST_REFNull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer._VJ_CUSTOMERS_CUST_REFColumn)
        End Function
        
        Public Sub Set_VJ_CUSTOMERS_CUST_REFNull()
            Me(Me.tablevwAuthRentersByCustomer._VJ_CUSTOMERS_CUST_REFColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_VJ_CUSTOMERS_LAST_UPD_DTENull() As Boolean
            Return Me.IsNull(Me.tablevwAuthRentersByCustomer._VJ_CUSTOMERS_LAST_UPD_DTEColumn)
        End Function
        
        Public Sub Set_VJ_CUSTOMERS_LAST_UPD_DTENull()
            Me(Me.tablevwAuthRentersByCustomer._VJ_CUSTOMERS_LAST_UPD_DTEColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
