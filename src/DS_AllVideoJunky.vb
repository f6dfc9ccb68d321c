' Defines a typed customer table inside a DataSet, plus the typed row class that reads and writes
' its columns. InitClass builds the 24 columns and makes CUST_REF an auto-numbered primary key.
' InitVars re-reads the column fields by name, and Clone relies on it after the base copy. Rows
' are produced through NewRowFromBuilder, so NewRow and NewVJ_CUSTOMERSRow return VJ_CUSTOMERSRow
' instances; each row caches its owning table to reach the column objects. Getters turn DBNull
' into StrongTypingException, so callers test with the IsXNull methods and clear values with the
' SetXNull methods, while row change and delete notifications are forwarded as typed events after
' the base handlers run.
Partial Public Class DS_AllVideoJunky
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VJ_CUSTOMERSDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Produces an empty table with the same schema: the base Clone builds the new object
        ''' through CreateInstance, so the cast to VJ_CUSTOMERSDataTable holds, and it copies the
        ''' columns and constraints into it.
        ''' </summary>
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VJ_CUSTOMERSDataTable = CType(MyBase.Clone,VJ_CUSTOMERSDataTable)
            ' The copied columns are new objects, so the typed column fields must be re-read by
            ' name from the clone; without this step the clone's fields would not refer to its own
            ' columns, and typed row properties on the clone would read the wrong column or fail.
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Called by the base class whenever it needs a fresh table of this type, as Clone does;
        ''' returning a plain DataTable here would make the cast in Clone fail.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VJ_CUSTOMERSDataTable()
        End Function
        
        ''' <summary>
        ''' Rebinds each column field to the column of the same name already in the collection,
        ''' creating nothing. A name that finds no column yields Nothing, and every row accessor
        ''' using that field then fails, so these names must match the ones InitClass adds.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnACC_BAL = MyBase.Columns("ACC_BAL")
            Me.columnACC_STATUS = MyBase.Columns("ACC_STATUS")
            Me.columnCONTRCT_CUST = MyBase.Columns("CONTRCT_CUST")
            Me.columnCUST_ADDRESS = MyBase.Columns("CUST_ADDRESS")
            Me.columnCUST_CELL_TEL = MyBase.Columns("CUST_CELL_TEL")
            Me.columnCUST_COMMENTS = MyBase.Columns("CUST_COMMENTS")
            Me.columnCUST_DOB = MyBase.Columns("CUST_DOB")
            Me.columnCUST_EMAIL = MyBase.Columns("CUST_EMAIL")
            Me.columnCUST_FAX_TEL = MyBase.Columns("CUST_FAX_TEL")
            Me.columnCUST_HOME_TEL = MyBase.Columns("CUST_HOME_TEL")
            Me.columnCUST_ID_NO = MyBase.Columns("CUST_ID_NO")
            Me.columnCUST_NAME = MyBase.Columns("CUST_NAME")
            Me.columnCUST_OFF_NO = MyBase.Columns("CUST_OFF_NO")
            Me.columnCUST_PHOTO = MyBase.Columns("CUST_PHOTO")
            Me.columnCUST_PIN = MyBase.Columns("CUST_PIN")
            Me.columnCUST_REF = MyBase.Columns("CUST_REF")
            Me.columnCUST_SURNAME = MyBase.Columns("CUST_SURNAME")
            Me.columnCUST_TYPE = MyBase.Columns("CUST_TYPE")
            Me.columnJOIN_DTE = MyBase.Columns("JOIN_DTE")
            Me.columnLAST_UPD_DTE = MyBase.Columns("LAST_UPD_DTE")
            Me.columnLAST_UPD_PSN = MyBase.Columns("LAST_UPD_PSN")
            Me.columnPC_NAME = MyBase.Columns("PC_NAME")
            Me.columnPLAN_ID = MyBase.Columns("PLAN_ID")
            Me.columnSTORE_NAME = MyBase.Columns("STORE_NAME")
        End Sub
        
        ''' <summary>
        ''' Builds the schema from scratch. Each column is created and then added, and the order of
        ''' adding becomes the column index used by ItemArray and positional access, so reordering
        ''' these pairs changes what index 0, 1 and so on mean. Seven columns are non-string (one
        ''' Decimal, two Boolean, two Integer, two Date) and the other 17 are strings, all mapped as
        ''' XML elements.
        ''' </summary>
        Private Sub InitClass()
            ' ACC_BAL is Decimal, so an amount such as 12.50 is held exactly rather than as a
            ' binary floating-point approximation.
            Me.columnACC_BAL = New Global.System.Data.DataColumn("ACC_BAL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACC_BAL)
            Me.columnACC_STATUS = New Global.System.Data.DataColumn("ACC_STATUS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACC_STATUS)
            Me.columnCONTRCT_CUST = New Global.System.Data.DataColumn("CONTRCT_CUST", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTRCT_CUST)
            Me.columnCUST_ADDRESS = New Global.System.Data.DataColumn("CUST_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_ADDRESS)
            Me.columnCUST_CELL_TEL = New Global.System.Data.DataColumn("CUST_CELL_TEL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_CELL_TEL)
            Me.columnCUST_COMMENTS = New Global.System.Data.DataColumn("CUST_COMMENTS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_COMMENTS)
            ' CUST_DOB is a String column, not Date, so this table does no date parsing or
            ' checking; any text the caller supplies is kept as given.
            Me.columnCUST_DOB = New Global.System.Data.DataColumn("CUST_DOB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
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
            ' CUST_PHOTO is a String column, so the table holds whatever text the caller stores
            ' there rather than image bytes.
            Me.columnCUST_PHOTO = New Global.System.Data.DataColumn("CUST_PHOTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_PHOTO)
            Me.columnCUST_PIN = New Global.System.Data.DataColumn("CUST_PIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_PIN)
            ' CUST_REF is created like the other columns here; its key rules are applied after all
            ' columns exist.
            Me.columnCUST_REF = New Global.System.Data.DataColumn("CUST_REF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_REF)
            Me.columnCUST_SURNAME = New Global.System.Data.DataColumn("CUST_SURNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_SURNAME)
            Me.columnCUST_TYPE = New Global.System.Data.DataColumn("CUST_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_TYPE)
            ' JOIN_DTE and LAST_UPD_DTE are the Date columns, and their getters cast back to Date.
            Me.columnJOIN_DTE = New Global.System.Data.DataColumn("JOIN_DTE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJOIN_DTE)
            Me.columnLAST_UPD_DTE = New Global.System.Data.DataColumn("LAST_UPD_DTE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAST_UPD_DTE)
            Me.columnLAST_UPD_PSN = New Global.System.Data.DataColumn("LAST_UPD_PSN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAST_UPD_PSN)
            Me.columnPC_NAME = New Global.System.Data.DataColumn("PC_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPC_NAME)
            Me.columnPLAN_ID = New Global.System.Data.DataColumn("PLAN_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLAN_ID)
            Me.columnSTORE_NAME = New Global.System.Data.DataColumn("STORE_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTORE_NAME)
            ' The final True marks this unique constraint as the primary key, so the table's
            ' PrimaryKey becomes CUST_REF and Rows.Find can look rows up by it; adding a second
            ' row with a CUST_REF already present raises a ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCUST_REF}, true))
            ' New rows get the next number automatically: with seed and step left at their
            ' defaults of 0 and 1, the first row created gets 0 and the next gets 1, unless a
            ' value is assigned explicitly.
            Me.columnCUST_REF.AutoIncrement = true
            ' Rejects DBNull in the key column, which is why the CUST_REF getter in the row class
            ' has no DBNull guard.
            Me.columnCUST_REF.AllowDBNull = false
            ' Restates uniqueness on the column itself, matching the primary-key constraint added
            ' above.
            Me.columnCUST_REF.Unique = true
        End Sub
        
        Public Function NewVJ_CUSTOMERSRow() As VJ_CUSTOMERSRow
            ' The cast holds because NewRow builds its rows through the NewRowFromBuilder override
            ' below.
            Return CType(Me.NewRow,VJ_CUSTOMERSRow)
        End Function
        
        ''' <summary>
        ''' Factory the base table uses for the rows it creates, including rows loaded into it, so
        ''' rows in this table are VJ_CUSTOMERSRow instances and the casts elsewhere succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VJ_CUSTOMERSRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base table which row class to use when it allocates row arrays, such as the
        ''' result of Select, so those arrays can be cast to VJ_CUSTOMERSRow arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VJ_CUSTOMERSRow)
        End Function
        
        ''' <summary>
        ''' Base RowChanged handlers run first; then the typed event is raised with the same row and
        ''' action, the row cast to VJ_CUSTOMERSRow.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VJ_CUSTOMERSRowChanged(Me, New VJ_CUSTOMERSRowChangeEvent(CType(e.Row,VJ_CUSTOMERSRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before a change takes effect, so a handler of the typed event that throws stops
        ''' the change, just as a base RowChanging handler would.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VJ_CUSTOMERSRowChanging(Me, New VJ_CUSTOMERSRowChangeEvent(CType(e.Row,VJ_CUSTOMERSRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Forwarded after the row has been marked deleted; reading its current values at that
        ''' point throws, so handlers should rely on the action or on the original row version.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VJ_CUSTOMERSRowDeleted(Me, New VJ_CUSTOMERSRowChangeEvent(CType(e.Row,VJ_CUSTOMERSRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised while the row's values are still readable, before the deletion takes effect; as
        ''' in the other forwarders, the base event fires first and the typed event second.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VJ_CUSTOMERSRowDeleting(Me, New VJ_CUSTOMERSRowChangeEvent(CType(e.Row,VJ_CUSTOMERSRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Takes the row out of the collection outright instead of marking it Deleted, so the row
        ''' becomes Detached and a later database update has no deletion to send for it. The row's
        ''' Delete method is the call that leaves a Deleted row for that purpose. Passing a row that
        ''' is not in this table makes the collection throw.
        ''' </summary>
        Public Sub RemoveVJ_CUSTOMERSRow(ByVal row As VJ_CUSTOMERSRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class VJ_CUSTOMERSRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning table, cached once at construction so each property reaches its column object
        ''' without casting Table again on every access.
        ''' </summary>
        Private tableVJ_CUSTOMERS As VJ_CUSTOMERSDataTable
        
        ''' <summary>
        ''' Rows come only from the owning table through NewRowFromBuilder; Friend keeps code
        ''' outside the assembly from building a row directly.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast holds because the builder is supplied by a VJ_CUSTOMERSDataTable.
            Me.tableVJ_CUSTOMERS = CType(Me.Table,VJ_CUSTOMERSDataTable)
        End Sub
        
        ''' <summary>
        ''' When the stored value is DBNull the cast fails with InvalidCastException, which is
        ''' rethrown as StrongTypingException with the original as inner exception. A new row holds
        ''' DBNull here, so IsACC_BALNull is the check to make first; each nullable getter below
        ''' follows this same pattern.
        ''' </summary>
        Public Property ACC_BAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.ACC_BALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Writes through the row indexer, which converts and stores the value, so it goes
                ' through the same validation and row-change handling as any other indexer write.
                Me(Me.tableVJ_CUSTOMERS.ACC_BALColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ACC_STATUS and CONTRCT_CUST read back as Boolean; DBNull is not turned into False but
        ''' raises StrongTypingException.
        ''' </summary>
        Public Property ACC_STATUS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.ACC_STATUSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.ACC_STATUSColumn) = value
            End Set
        End Property
        
        Public Property CONTRCT_CUST() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CONTRCT_CUSTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CONTRCT_CUSTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String getters throw on DBNull rather than returning Nothing or an empty string, so an
        ''' absent address must be tested with IsCUST_ADDRESSNull.
        ''' </summary>
        Public Property CUST_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CUST_ADDRESSColumn) = value
            End Set
        End Property
        
        Public Property CUST_CELL_TEL() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_CELL_TELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CUST_CELL_TELColumn) = value
            End Set
        End Property
        
        Public Property CUST_COMMENTS() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_COMMENTSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CUST_COMMENTSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored text unchanged; because the column is String, no conversion to a date
        ''' happens on read or write.
        ''' </summary>
        Public Property CUST_DOB() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_DOBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CUST_DOBColumn) = value
            End Set
        End Property
        
        Public Property CUST_EMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_EMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CUST_EMAILColumn) = value
            End Set
        End Property
        
        Public Property CUST_FAX_TEL() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_FAX_TELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CUST_FAX_TELColumn) = value
            End Set
        End Property
        
        Public Property CUST_HOME_TEL() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_HOME_TELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CUST_HOME_TELColumn) = value
            End Set
        End Property
        
        Public Property CUST_ID_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_ID_NOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CUST_ID_NOColumn) = value
            End Set
        End Property
        
        Public Property CUST_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CUST_NAMEColumn) = value
            End Set
        End Property
        
        Public Property CUST_OFF_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_OFF_NOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CUST_OFF_NOColumn) = value
            End Set
        End Property
        
        Public Property CUST_PHOTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_PHOTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CUST_PHOTOColumn) = value
            End Set
        End Property
        
        Public Property CUST_PIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_PINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CUST_PINColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' No DBNull guard here: the column disallows nulls, so a row in the table always holds a
        ''' value, and any failed cast would surface as a plain InvalidCastException.
        ''' </summary>
        Public Property CUST_REF() As Integer
            Get
                Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_REFColumn),Integer)
            End Get
            Set
                ' Writing a value that another row in the table already has breaks the primary-key
                ' constraint and raises a ConstraintException.
                Me(Me.tableVJ_CUSTOMERS.CUST_REFColumn) = value
            End Set
        End Property
        
        Public Property CUST_SURNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_SURNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CUST_SURNAMEColumn) = value
            End Set
        End Property
        
        Public Property CUST_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.CUST_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.CUST_TYPEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Expects a Date value; DBNull raises StrongTypingException like the other nullable
        ''' getters.
        ''' </summary>
        Public Property JOIN_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.JOIN_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.JOIN_DTEColumn) = value
            End Set
        End Property
        
        Public Property LAST_UPD_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.LAST_UPD_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.LAST_UPD_DTEColumn) = value
            End Set
        End Property
        
        Public Property LAST_UPD_PSN() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.LAST_UPD_PSNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.LAST_UPD_PSNColumn) = value
            End Set
        End Property
        
        Public Property PC_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.PC_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.PC_NAMEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' PLAN_ID is an Integer column without the key rules of CUST_REF, so unlike that getter
        ''' this one must guard against DBNull.
        ''' </summary>
        Public Property PLAN_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.PLAN_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.PLAN_IDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like every guarded getter, reading STORE_NAME on DBNull throws, so the null check
        ''' belongs before the read.
        ''' </summary>
        Public Property STORE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVJ_CUSTOMERS.STORE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVJ_CUSTOMERS.STORE_NAMEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tests the stored value for DBNull through the base IsNull overload that takes a column,
        ''' and is the check to make before reading ACC_BAL.
        ''' </summary>
        Public Function IsACC_BALNull() As Boolean
            Return Me.IsNull(Me.tableVJ_CUSTOMERS.ACC_BALColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in the column, which it accepts because nulls are allowed there; after
        ''' this the ACC_BAL getter throws until a value is set again.
        ''' </summary>
        Public Sub SetACC_BALNull()
            Me(Me.tableVJ_CUSTOMERS.ACC_BALColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Same pairing for ACC_STATUS: the Is method guards the Boolean getter, and the Set method
        ''' clears the value.
        ''' </summary>
        Public Function IsACC_STATUSNull() As Boolean
            Return Me.IsNull(Me.tableVJ_CUSTOMERS.ACC_STATUSColumn)
        End Function
        
        Public Sub SetACC_STATUSNull()
            Me(Me.tableVJ_CUSTOMERS.ACC_STATUSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCONTRCT_CUSTNull() As Boolean
            Return Me.IsNull(Me.tableVJ_CUSTOMERS.CONTRCT_CUSTColumn)
        End Function
        
        Public Sub SetCONTRCT_CUSTNull()
            Me(Me.tableVJ_CUSTOMERS.CONTRCT_CUSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tableVJ_CUSTOMERS.CUST_ADDRESSColumn)
        End Function
        
        Public Sub SetCUST_ADDRESSNull()
            Me(Me.tableVJ_CUSTOMERS.CUST_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_CELL_TELNull() As Boolean
            Return Me.IsNull(Me.tableVJ_CUSTOMERS.CUST_CELL_TELColumn)
        End Function
        
        Public Sub SetCUST_CELL_TELNull()
            Me(Me.tableVJ_CUSTOMERS.CUST_CELL_TELColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_COMMENTSNull() As Boolean
            Return Me.IsNull(Me.tableVJ_CUSTOMERS.CUST_COMMENTSColumn)
        End Function
        
        Public Sub SetCUST_COMMENTSNull()
            Me(Me.tableVJ_CUSTOMERS.CUST_COMMENTSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_DOBNull() As Boolean
            Return Me.IsNull(Me.tableVJ_CUSTOMERS.CUST_DOBColumn)
        End Function
        
        Public Sub SetCUST_DOBNull()
            Me(Me.tableVJ_CUSTOMERS.CUST_DOBColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_EMAILNull() As Boolean
            Return Me.IsNull(Me.tableVJ_CUSTOMERS.CUST_EMAILColumn)
        End Function
        
        Public Sub SetCUST_EMAILNull()
            Me(Me.tableVJ_CUSTOMERS.CUST_EMAILColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_FAX_TELNull() As Boolean
            Return Me.IsNull(Me.tableVJ_CUSTOMERS.CUST_FAX_TELColumn)
        End Function
        
        Public Sub SetCUST_FAX_TELNull()
            Me(Me.tableVJ_CUSTOMERS.CUST_FAX_TELColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_HOME_TELNull() As Boolean
            Return Me.IsNull(Me.tableVJ_CUSTOMERS.CUST_HOME_TELColumn)
        End Function
        
        Public Sub SetCUST_HOME_TELNull()
            Me(Me.tableVJ_CUSTOMERS.CUST_HOME_TELColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True only when the row holds DBNull; an empty string counts as a value and returns
        ''' False.
        ''' </summary>
        Public Function IsCUST_ID_NONull() As Boolean
            Return Me.IsNull(Me.tableVJ_CUSTOMERS.CUST_ID_NOColumn)
        End Function
        
        Public Sub SetCUST_ID_NONull()
            Me(Me.tableVJ_CUSTOMERS.CUST_ID_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVJ_CUSTOMERS.CUST_NAMEColumn)
        End Function
        
        Public Sub SetCUST_NAMENull()
            Me(Me.tableVJ_CUSTOMERS.CUST_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_OFF_NONull() As Boolean
            Return Me.IsNull(Me.tableVJ_CUSTOMERS.CUST_OFF_NOColumn)
        End Function
        
        Public Sub SetCUST_OFF_NONull()
            Me(Me.tableVJ_CUSTOMERS.CUST_OFF_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_PHOTONull() As Boolean
            Return Me.IsNull(Me.tableVJ_CUSTOMERS.CUST_PHOTOColumn)
        End Function
        
        ''' <summary>
        ''' Clears CUST_PHOTO by writing DBNull through the same indexer the property setter uses.
        ''' </summary>
        Public Sub SetCUST_PHOTONull()
            Me(Me.tableVJ_CUSTOMERS.CUST_PHOTOColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
