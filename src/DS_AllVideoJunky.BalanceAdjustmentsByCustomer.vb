' Typed row for a customer balance-adjustment view, nested inside a typed DataSet, that exposes
' the view's columns as strongly typed properties. Every getter indexes the base DataRow with a
' column object taken from the owning table, casts the boxed value, and turns the
' InvalidCastException that a DBNull cell causes into a StrongTypingException. Setters write
' straight through the same indexer, so change tracking, row state and column events stay with the
' base DataRow. The IsXNull and SetXNull pairs are how to test for and store DBNull, because the
' typed getters cannot return it; callers should test before reading a nullable column.
Partial Public Class DS_AllVideoJunky
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vw_BalanceAdjustmentsByCustomerRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning typed table, used only as the source of column objects for the indexer. Every
        ''' property and null helper below dereferences it, so it must be set before any member is
        ''' used; otherwise a NullReferenceException escapes, which the Catch blocks do not handle.
        ''' </summary>
        Private tablevw_BalanceAdjustmentsByCustomer As vw_BalanceAdjustmentsByCustomerDataTable
        
        ''' <summary>
        ''' A cell holding DBNull cannot be read. A row loaded with ACC_BAL = 12.50 returns 12.50D,
        ''' while a row whose ACC_BAL is DBNull makes this getter throw StrongTypingException, so
        ''' check IsACC_BALNull first.
        ''' </summary>
        Public Property ACC_BAL() As Decimal
            Get
                ' Only InvalidCastException is translated. Other failures from the indexer pass
                ' through unchanged, such as reading a deleted row or using a column that belongs
                ' to another table.
                Try 
                    ' The DataRow indexer returns the default version of the value, which during
                    ' an edit is the proposed value and otherwise the current one.
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.ACC_BALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    ' The cast failure is kept as InnerException. The message text is fixed and is
                    ' the same whatever value caused the cast to fail.
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Writes through the base DataRow indexer, which raises the table's column-change
                ' events, applies its constraints, and can move an Unchanged row to Modified. Only
                ' ACC_BAL is touched.
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.ACC_BALColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean columns have no default when empty. A DBNull ACC_STATUS throws instead of
        ''' reading as False, so IsACC_STATUSNull is the only way to tell an unset flag from a false
        ''' one.
        ''' </summary>
        Public Property ACC_STATUS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.ACC_STATUSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Storing False and storing DBNull are different states; use SetACC_STATUSNull to
                ' clear the flag.
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.ACC_STATUSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same contract as ACC_STATUS: the getter returns True or False, or throws when the stored
        ''' value is DBNull.
        ''' </summary>
        Public Property CONTRCT_CUST() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CONTRCT_CUSTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CONTRCT_CUSTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String columns also throw on DBNull instead of returning Nothing or an empty string, so
        ''' code that reads CUST_ADDRESS directly must guard with IsCUST_ADDRESSNull.
        ''' </summary>
        Public Property CUST_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' To store DBNull explicitly, call SetCUST_ADDRESSNull instead of going through
                ' this setter.
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_ADDRESSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter converts the cell to Integer; a DBNull cell throws and must be screened with
        ''' IsCUST_ADJ_IDNull.
        ''' </summary>
        Public Property CUST_ADJ_ID() As Integer
            Get
                Try 
                    ' CType from Object uses Visual Basic runtime conversion, so a stored Long of
                    ' 42 still reads as 42. A Long above Integer.MaxValue raises
                    ' OverflowException, which this Catch does not translate.
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_ADJ_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_ADJ_IDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text is returned exactly as stored; the row does no phone formatting or validation.
        ''' </summary>
        Public Property CUST_CELL_TEL() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_CELL_TELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_CELL_TELColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with the usual DBNull rule; an empty string and DBNull are distinct, and only
        ''' the latter throws here.
        ''' </summary>
        Public Property CUST_COMMENTS() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_COMMENTSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_COMMENTSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull date throws instead of yielding Date.MinValue, so any caller that computes from
        ''' this date must check IsCUST_DOBNull first.
        ''' </summary>
        Public Property CUST_DOB() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_DOBColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_DOBColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returned as plain text; the row does no format check on the address.
        ''' </summary>
        Public Property CUST_EMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_EMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_EMAILColumn) = value
            End Set
        End Property
        
        Public Property CUST_FAX_TEL() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_FAX_TELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_FAX_TELColumn) = value
            End Set
        End Property
        
        Public Property CUST_HOME_TEL() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_HOME_TELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_HOME_TELColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Typed as String, so leading zeros in a value such as "00123" survive the round trip; no
        ''' numeric parsing happens here.
        ''' </summary>
        Public Property CUST_ID_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_ID_NOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_ID_NOColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same String handling as CUST_ID_NO: the stored text comes back unchanged, and DBNull
        ''' throws.
        ''' </summary>
        Public Property CUST_OFF_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_OFF_NOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_OFF_NOColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The column holds a String, not image bytes; the getter returns whatever text is stored.
        ''' </summary>
        Public Property CUST_PHOTO() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_PHOTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_PHOTOColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returned as plain text with the usual DBNull check; the row applies no masking or
        ''' transformation.
        ''' </summary>
        Public Property CUST_PIN() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_PINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_PINColumn) = value
            End Set
        End Property
        
        Public Property CUST_SURNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_SURNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_SURNAMEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read as text; the row does not check the value against any fixed set of types.
        ''' </summary>
        Public Property CUST_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_TYPEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same Date contract as CUST_DOB: a stored date comes back as is, and DBNull throws.
        ''' </summary>
        Public Property JOIN_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.JOIN_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.JOIN_DTEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' NEWBAL, OLDBAL and ACC_BAL are independent columns. The row computes none of them from
        ''' the others, so a caller that changes one must set the others itself if they are meant to
        ''' agree.
        ''' </summary>
        Public Property NEWBAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.NEWBALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.NEWBALColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' With OLDBAL 100.00 and NEWBAL 80.00 loaded, both getters return those stored values;
        ''' assigning OLDBAL = 90 leaves NEWBAL at 80.00.
        ''' </summary>
        Public Property OLDBAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.OLDBALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.OLDBALColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text column; the getter throws on DBNull like the others.
        ''' </summary>
        Public Property PC_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.PC_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.PC_NAMEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same runtime Integer conversion as CUST_ADJ_ID, including an OverflowException
        ''' for values out of Integer range.
        ''' </summary>
        Public Property PLAN_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.PLAN_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.PLAN_IDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text; DBNull throws, so callers that read it need a null guard of their own.
        ''' </summary>
        Public Property REASON() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.REASONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.REASONColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text returned unchanged; DBNull throws StrongTypingException.
        ''' </summary>
        Public Property STORE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer.STORE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer.STORE_NAMEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The view carries two customer-name columns. This property reads the one behind
        ''' _VJ_CUST_BALANCE_ADJUSTMENTS_CUST_NAMEColumn, and writing it leaves
        ''' _VJ_CUSTOMERS_CUST_NAME unchanged.
        ''' </summary>
        Public Property _VJ_CUST_BALANCE_ADJUSTMENTS_CUST_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUST_BALANCE_ADJUSTMENTS_CUST_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUST_BALANCE_ADJUSTMENTS_CUST_NAMEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Paired with _VJ_CUSTOMERS_CUST_REF further down. The two are separate cells, and the row
        ''' never checks that they hold the same number.
        ''' </summary>
        Public Property _VJ_CUST_BALANCE_ADJUSTMENTS_CUST_REF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUST_BALANCE_ADJUSTMENTS_CUST_REFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUST_BALANCE_ADJUSTMENTS_CUST_REFColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' One of two last-update dates in the row; it reads only its own column and throws on
        ''' DBNull.
        ''' </summary>
        Public Property _VJ_CUST_BALANCE_ADJUSTMENTS_LAST_UPD_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUST_BALANCE_ADJUSTMENTS_LAST_UPD_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUST_BALANCE_ADJUSTMENTS_LAST_UPD_DTEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text companion to the date above, with the same DBNull rule.
        ''' </summary>
        Public Property _VJ_CUST_BALANCE_ADJUSTMENTS_LAST_UPD_PSN() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUST_BALANCE_ADJUSTMENTS_LAST_UPD_PSNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUST_BALANCE_ADJUSTMENTS_LAST_UPD_PSNColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The second customer-name column; setting it does not propagate to
        ''' _VJ_CUST_BALANCE_ADJUSTMENTS_CUST_NAME.
        ''' </summary>
        Public Property _VJ_CUSTOMERS_CUST_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUSTOMERS_CUST_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUSTOMERS_CUST_NAMEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer conversion as elsewhere; a value that cannot convert to Integer raises an
        ''' exception this Catch does not handle.
        ''' </summary>
        Public Property _VJ_CUSTOMERS_CUST_REF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUSTOMERS_CUST_REFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUSTOMERS_CUST_REFColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from _VJ_CUST_BALANCE_ADJUSTMENTS_LAST_UPD_DTE; the two dates may differ and
        ''' the row does not reconcile them.
        ''' </summary>
        Public Property _VJ_CUSTOMERS_LAST_UPD_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUSTOMERS_LAST_UPD_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUSTOMERS_LAST_UPD_DTEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last getter/setter pair in the row; the same cast, DBNull translation and write-through
        ''' rules apply.
        ''' </summary>
        Public Property _VJ_CUSTOMERS_LAST_UPD_PSN() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUSTOMERS_LAST_UPD_PSNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_BalanceAdjustmentsByCustomer._VJ_CUSTOMERS_LAST_UPD_PSNColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataRow.IsNull checks the default record, so a SetACC_BALNull made inside an open edit
        ''' is already reported as True here.
        ''' </summary>
        Public Function IsACC_BALNull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.ACC_BALColumn)
        End Function
        
        ''' <summary>
        ''' Convert.DBNull is DBNull.Value. After this call ACC_BAL throws until a Decimal is
        ''' assigned, and the column's AllowDBNull setting decides whether the assignment is
        ''' accepted.
        ''' </summary>
        Public Sub SetACC_BALNull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.ACC_BALColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True only for DBNull; a stored False gives False here.
        ''' </summary>
        Public Function IsACC_STATUSNull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.ACC_STATUSColumn)
        End Function
        
        ''' <summary>
        ''' Clears ACC_STATUS to DBNull, which is a separate state from False.
        ''' </summary>
        Public Sub SetACC_STATUSNull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.ACC_STATUSColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Test before reading CONTRCT_CUST, because its getter has no fallback for DBNull.
        ''' </summary>
        Public Function IsCONTRCT_CUSTNull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CONTRCT_CUSTColumn)
        End Function
        
        Public Sub SetCONTRCT_CUSTNull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CONTRCT_CUSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_ADDRESSColumn)
        End Function
        
        Public Sub SetCUST_ADDRESSNull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guards CUST_ADJ_ID, whose getter would otherwise throw on an empty cell.
        ''' </summary>
        Public Function IsCUST_ADJ_IDNull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_ADJ_IDColumn)
        End Function
        
        Public Sub SetCUST_ADJ_IDNull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_ADJ_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_CELL_TELNull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_CELL_TELColumn)
        End Function
        
        Public Sub SetCUST_CELL_TELNull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_CELL_TELColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_COMMENTSNull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_COMMENTSColumn)
        End Function
        
        Public Sub SetCUST_COMMENTSNull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_COMMENTSColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' For a row with no birth date this returns True, and reading CUST_DOB would throw.
        ''' </summary>
        Public Function IsCUST_DOBNull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_DOBColumn)
        End Function
        
        ''' <summary>
        ''' Clears only CUST_DOB; other columns keep their values.
        ''' </summary>
        Public Sub SetCUST_DOBNull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_DOBColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_EMAILNull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_EMAILColumn)
        End Function
        
        Public Sub SetCUST_EMAILNull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_EMAILColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_FAX_TELNull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_FAX_TELColumn)
        End Function
        
        Public Sub SetCUST_FAX_TELNull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_FAX_TELColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_HOME_TELNull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_HOME_TELColumn)
        End Function
        
        Public Sub SetCUST_HOME_TELNull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_HOME_TELColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_ID_NONull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_ID_NOColumn)
        End Function
        
        Public Sub SetCUST_ID_NONull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_ID_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_OFF_NONull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_OFF_NOColumn)
        End Function
        
        Public Sub SetCUST_OFF_NONull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_OFF_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_PHOTONull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_PHOTOColumn)
        End Function
        
        Public Sub SetCUST_PHOTONull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_PHOTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns False for an empty string, because only DBNull counts as null.
        ''' </summary>
        Public Function IsCUST_PINNull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_PINColumn)
        End Function
        
        Public Sub SetCUST_PINNull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_PINColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_SURNAMENull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_SURNAMEColumn)
        End Function
        
        Public Sub SetCUST_SURNAMENull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_SURNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_TYPENull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_TYPEColumn)
        End Function
        
        Public Sub SetCUST_TYPENull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.CUST_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Check this before using JOIN_DTE in date arithmetic, since the getter throws on DBNull.
        ''' </summary>
        Public Function IsJOIN_DTENull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.JOIN_DTEColumn)
        End Function
        
        Public Sub SetJOIN_DTENull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.JOIN_DTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Use before balance arithmetic: when NEWBAL is DBNull this returns True and reading
        ''' NEWBAL would throw; when it returns False, NEWBAL yields the stored Decimal.
        ''' </summary>
        Public Function IsNEWBALNull() As Boolean
            Return Me.IsNull(Me.tablevw_BalanceAdjustmentsByCustomer.NEWBALColumn)
        End Function
        
        ''' <summary>
        ''' Clears only NEWBAL; OLDBAL and ACC_BAL keep their values, and the row state may change
        ''' like any other write.
        ''' </summary>
        Public Sub SetNEWBALNull()
            Me(Me.tablevw_BalanceAdjustmentsByCustomer.NEWBALColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
