Partial Public Class DS_AllVideoJunky
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vw_RentalItemsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnTITLE As Global.System.Data.DataColumn
        
        Private columnRENTL_ID As Global.System.Data.DataColumn
        
        Private columnITEM_REF As Global.System.Data.DataColumn
        
        Private columnITEM_TYPE As Global.System.Data.DataColumn
        
        Private columnITEM_COST As Global.System.Data.DataColumn
        
        Private columnTOTAL_INCOME As Global.System.Data.DataColumn
        
        Private columnITEM_STATUS As Global.System.Data.DataColumn
        
        Private columnITEM_RENTL_STATUS As Global.System.Data.DataColumn
        
        Private columnINACTIVE_REASON As Global.System.Data.DataColumn
        
        Private columnITEM_ID As Global.System.Data.DataColumn
        
        Private columnRENTL_CATEGORY As Global.System.Data.DataColumn
        
        Private columnCATEGORY_ID As Global.System.Data.DataColumn
        
        Private columnCREATED_DTE As Global.System.Data.DataColumn
        
        Private columnLAST_UPD_PSN As Global.System.Data.DataColumn
        
        Private columnLAST_UPD_DTE As Global.System.Data.DataColumn
        
        Private columnGENRE As Global.System.Data.DataColumn
        
        Private columnREL_YEAR As Global.System.Data.DataColumn
        
        Private columnRUNTIME As Global.System.Data.DataColumn
        
        Private columnDIRECTOR As Global.System.Data.DataColumn
        
        Private Sub InitClass()
            Me.columnTITLE = New Global.System.Data.DataColumn("TITLE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTITLE)
            Me.columnRENTL_ID = New Global.System.Data.DataColumn("RENTL_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRENTL_ID)
            Me.columnITEM_REF = New Global.System.Data.DataColumn("ITEM_REF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITEM_REF)
            Me.columnITEM_TYPE = New Global.System.Data.DataColumn("ITEM_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITEM_TYPE)
            Me.columnITEM_COST = New Global.System.Data.DataColumn("ITEM_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITEM_COST)
            Me.columnTOTAL_INCOME = New Global.System.Data.DataColumn("TOTAL_INCOME", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL_INCOME)
            Me.columnITEM_STATUS = New Global.System.Data.DataColumn("ITEM_STATUS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITEM_STATUS)
            Me.columnITEM_RENTL_STATUS = New Global.System.Data.DataColumn("ITEM_RENTL_STATUS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITEM_RENTL_STATUS)
            Me.columnINACTIVE_REASON = New Global.System.Data.DataColumn("INACTIVE_REASON", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINACTIVE_REASON)
            Me.columnITEM_ID = New Global.System.Data.DataColumn("ITEM_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITEM_ID)
            Me.columnRENTL_CATEGORY = New Global.System.Data.DataColumn("RENTL_CATEGORY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRENTL_CATEGORY)
            Me.columnCATEGORY_ID = New Global.System.Data.DataColumn("CATEGORY_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCATEGORY_ID)
            Me.columnCREATED_DTE = New Global.System.Data.DataColumn("CREATED_DTE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCREATED_DTE)
            Me.columnLAST_UPD_PSN = New Global.System.Data.DataColumn("LAST_UPD_PSN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAST_UPD_PSN)
            Me.columnLAST_UPD_DTE = New Global.System.Data.DataColumn("LAST_UPD_DTE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAST_UPD_DTE)
            Me.columnGENRE = New Global.System.Data.DataColumn("GENRE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGENRE)
            Me.columnREL_YEAR = New Global.System.Data.DataColumn("REL_YEAR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREL_YEAR)
            Me.columnRUNTIME = New Global.System.Data.DataColumn("RUNTIME", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRUNTIME)
            Me.columnDIRECTOR = New Global.System.Data.DataColumn("DIRECTOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIRECTOR)
            Me.columnITEM_ID.AutoIncrement = True
            Me.columnCATEGORY_ID.AutoIncrement = True
        End Sub
        
        Public Function Newvw_RentalItemsRow() As vw_RentalItemsRow
            Return CType(Me.NewRow,vw_RentalItemsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_RentalItemsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_RentalItemsRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent vw_RentalItemsRowChanged(Me, New vw_RentalItemsRowChangeEvent(CType(e.Row,vw_RentalItemsRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent vw_RentalItemsRowChanging(Me, New vw_RentalItemsRowChangeEvent(CType(e.Row,vw_RentalItemsRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent vw_RentalItemsRowDeleted(Me, New vw_RentalItemsRowChangeEvent(CType(e.Row,vw_RentalItemsRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent vw_RentalItemsRowDeleting(Me, New vw_RentalItemsRowChangeEvent(CType(e.Row,vw_RentalItemsRow), e.Action))
        End Sub
        
        Public Sub Removevw_RentalItemsRow(ByVal row As vw_RentalItemsRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class vw_RentalItemsRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw_RentalItems As vw_RentalItemsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw_RentalItems = CType(Me.Table,vw_RentalItemsDataTable)
        End Sub
        
        Public Property TITLE() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.TITLEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.TITLEColumn) = value
            End Set
        End Property
        
        Public Property RENTL_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.RENTL_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.RENTL_IDColumn) = value
            End Set
        End Property
        
        Public Property ITEM_REF() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.ITEM_REFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.ITEM_REFColumn) = value
            End Set
        End Property
        
        Public Property ITEM_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.ITEM_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.ITEM_TYPEColumn) = value
            End Set
        End Property
        
        Public Property ITEM_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.ITEM_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.ITEM_COSTColumn) = value
            End Set
        End Property
        
        Public Property TOTAL_INCOME() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.TOTAL_INCOMEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.TOTAL_INCOMEColumn) = value
            End Set
        End Property
        
        Public Property ITEM_STATUS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.ITEM_STATUSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.ITEM_STATUSColumn) = value
            End Set
        End Property
        
        Public Property ITEM_RENTL_STATUS() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.ITEM_RENTL_STATUSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.ITEM_RENTL_STATUSColumn) = value
            End Set
        End Property
        
        Public Property INACTIVE_REASON() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.INACTIVE_REASONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.INACTIVE_REASONColumn) = value
            End Set
        End Property
        
        Public Property ITEM_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.ITEM_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.ITEM_IDColumn) = value
            End Set
        End Property
        
        Public Property RENTL_CATEGORY() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.RENTL_CATEGORYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.RENTL_CATEGORYColumn) = value
            End Set
        End Property
        
        Public Property CATEGORY_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.CATEGORY_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.CATEGORY_IDColumn) = value
            End Set
        End Property
        
        Public Property CREATED_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.CREATED_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.CREATED_DTEColumn) = value
            End Set
        End Property
        
        Public Property LAST_UPD_PSN() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.LAST_UPD_PSNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.LAST_UPD_PSNColumn) = value
            End Set
        End Property
        
        Public Property LAST_UPD_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.LAST_UPD_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.LAST_UPD_DTEColumn) = value
            End Set
        End Property
        
        Public Property GENRE() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.GENREColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.GENREColumn) = value
            End Set
        End Property
        
        Public Property REL_YEAR() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.REL_YEARColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.REL_YEARColumn) = value
            End Set
        End Property
        
        Public Property RUNTIME() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.RUNTIMEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.RUNTIMEColumn) = value
            End Set
        End Property
        
        Public Property DIRECTOR() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RentalItems.DIRECTORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RentalItems.DIRECTORColumn) = value
            End Set
        End Property
        
        Public Function IsTITLENull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.TITLEColumn)
        End Function
        
        Public Sub SetTITLENull()
            Me(Me.tablevw_RentalItems.TITLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRENTL_IDNull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.RENTL_IDColumn)
        End Function
        
        Public Sub SetRENTL_IDNull()
            Me(Me.tablevw_RentalItems.RENTL_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsITEM_REFNull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.ITEM_REFColumn)
        End Function
        
        Public Sub SetITEM_REFNull()
            Me(Me.tablevw_RentalItems.ITEM_REFColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsITEM_TYPENull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.ITEM_TYPEColumn)
        End Function
        
        Public Sub SetITEM_TYPENull()
            Me(Me.tablevw_RentalItems.ITEM_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsITEM_COSTNull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.ITEM_COSTColumn)
        End Function
        
        Public Sub SetITEM_COSTNull()
            Me(Me.tablevw_RentalItems.ITEM_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTOTAL_INCOMENull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.TOTAL_INCOMEColumn)
        End Function
        
        Public Sub SetTOTAL_INCOMENull()
            Me(Me.tablevw_RentalItems.TOTAL_INCOMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsITEM_STATUSNull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.ITEM_STATUSColumn)
        End Function
        
        Public Sub SetITEM_STATUSNull()
            Me(Me.tablevw_RentalItems.ITEM_STATUSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsITEM_RENTL_STATUSNull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.ITEM_RENTL_STATUSColumn)
        End Function
        
        Public Sub SetITEM_RENTL_STATUSNull()
            Me(Me.tablevw_RentalItems.ITEM_RENTL_STATUSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsINACTIVE_REASONNull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.INACTIVE_REASONColumn)
        End Function
        
        Public Sub SetINACTIVE_REASONNull()
            Me(Me.tablevw_RentalItems.INACTIVE_REASONColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsITEM_IDNull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.ITEM_IDColumn)
        End Function
        
        Public Sub SetITEM_IDNull()
            Me(Me.tablevw_RentalItems.ITEM_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRENTL_CATEGORYNull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.RENTL_CATEGORYColumn)
        End Function
        
        Public Sub SetRENTL_CATEGORYNull()
            Me(Me.tablevw_RentalItems.RENTL_CATEGORYColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCATEGORY_IDNull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.CATEGORY_IDColumn)
        End Function
        
        Public Sub SetCATEGORY_IDNull()
            Me(Me.tablevw_RentalItems.CATEGORY_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCREATED_DTENull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.CREATED_DTEColumn)
        End Function
        
        Public Sub SetCREATED_DTENull()
            Me(Me.tablevw_RentalItems.CREATED_DTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLAST_UPD_PSNNull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.LAST_UPD_PSNColumn)
        End Function
        
        Public Sub SetLAST_UPD_PSNNull()
            Me(Me.tablevw_RentalItems.LAST_UPD_PSNColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLAST_UPD_DTENull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.LAST_UPD_DTEColumn)
        End Function
        
        Public Sub SetLAST_UPD_DTENull()
            Me(Me.tablevw_RentalItems.LAST_UPD_DTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGENRENull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.GENREColumn)
        End Function
        
        Public Sub SetGENRENull()
            Me(Me.tablevw_RentalItems.GENREColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsREL_YEARNull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.REL_YEARColumn)
        End Function
        
        Public Sub SetREL_YEARNull()
            Me(Me.tablevw_RentalItems.REL_YEARColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRUNTIMENull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.RUNTIMEColumn)
        End Function
        
        Public Sub SetRUNTIMENull()
            Me(Me.tablevw_RentalItems.RUNTIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDIRECTORNull() As Boolean
            Return Me.IsNull(Me.tablevw_RentalItems.DIRECTORColumn)
        End Function
        
        Public Sub SetDIRECTORNull()
            Me(Me.tablevw_RentalItems.DIRECTORColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class vw_RentalItemsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As vw_RentalItemsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As vw_RentalItemsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As vw_RentalItemsRow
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
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class VJ_RENTAL_ITEM_HEADERDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event VJ_RENTAL_ITEM_HEADERRowChanging As VJ_RENTAL_ITEM_HEADERRowChangeEventHandler
        
        Public Event VJ_RENTAL_ITEM_HEADERRowDeleted As VJ_RENTAL_ITEM_HEADERRowChangeEventHandler
        
        Public Event VJ_RENTAL_ITEM_HEADERRowChanged As VJ_RENTAL_ITEM_HEADERRowChangeEventHandler
        
        Public Event VJ_RENTAL_ITEM_HEADERRowDeleting As VJ_RENTAL_ITEM_HEADERRowChangeEventHandler
        
        Private columnCATEGORY_ID As Global.System.Data.DataColumn
        
        Private columnCOVER_PATH As Global.System.Data.DataColumn
        
        Private columnCREATED_DTE As Global.System.Data.DataColumn
        
        Private columnDIRECTOR As Global.System.Data.DataColumn
        
        Private columnGENRE As Global.System.Data.DataColumn
        
        Private columnLAST_UPD_DTE As Global.System.Data.DataColumn
        
        Private columnLAST_UPD_PSN As Global.System.Data.DataColumn
        
        Private columnREL_YEAR As Global.System.Data.DataColumn
        
        Private columnRENTL_ID As Global.System.Data.DataColumn
        
        Private columnRUNTIME As Global.System.Data.DataColumn
        
        Private columnSTORE_NAME As Global.System.Data.DataColumn
        
        Private columnSYNOPSIS As Global.System.Data.DataColumn
        
        Private columnTITLE As Global.System.Data.DataColumn
        
        Private columnTRAILER_PATH As Global.System.Data.DataColumn
        
        Friend Sub New()
            MyBase.New("VJ_RENTAL_ITEM_HEADER")
            Me.InitClass
        End Sub
        
    End Class
    
End Class
