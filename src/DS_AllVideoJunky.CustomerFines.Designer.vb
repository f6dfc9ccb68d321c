Partial Public Class DS_AllVideoJunky
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vw_CustomerFinesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnACC_BAL As Global.System.Data.DataColumn
        
        Private columnACC_STATUS As Global.System.Data.DataColumn
        
        Private columnCUST_DOB As Global.System.Data.DataColumn
        
        Private columnCUST_ID_NO As Global.System.Data.DataColumn
        
        Private columnCUST_NAME As Global.System.Data.DataColumn
        
        Private columnCUST_REF As Global.System.Data.DataColumn
        
        Private columnCUST_SURNAME As Global.System.Data.DataColumn
        
        Private columnFINE_AMNT As Global.System.Data.DataColumn
        
        Private columnFINE_ID As Global.System.Data.DataColumn
        
        Private columnITEM_ID As Global.System.Data.DataColumn
        
        Private columnLAST_UPD_DTE As Global.System.Data.DataColumn
        
        Private columnLAST_UPD_PSN As Global.System.Data.DataColumn
        
        Private columnPAID As Global.System.Data.DataColumn
        
        Private columnPAID_DATE As Global.System.Data.DataColumn
        
        Private columnREASON As Global.System.Data.DataColumn
        
        Private columnRENTED_DTE As Global.System.Data.DataColumn
        
        Private columnRENTL_DUE_DTE As Global.System.Data.DataColumn
        
        Private columnRENTL_TRANS_ID As Global.System.Data.DataColumn
        
        Public Event vw_CustomerFinesRowChanged As vw_CustomerFinesRowChangeEventHandler
        
        Public Event vw_CustomerFinesRowChanging As vw_CustomerFinesRowChangeEventHandler
        
        Public Event vw_CustomerFinesRowDeleted As vw_CustomerFinesRowChangeEventHandler
        
        Public Event vw_CustomerFinesRowDeleting As vw_CustomerFinesRowChangeEventHandler
        
        Public Overloads Function Addvw_CustomerFinesRow( _
                    ByVal ACC_BAL As Decimal,  _
                    ByVal ACC_STATUS As Boolean,  _
                    ByVal CUST_DOB As String,  _
                    ByVal CUST_ID_NO As String,  _
                    ByVal CUST_NAME As String,  _
                    ByVal CUST_REF As Integer,  _
                    ByVal CUST_SURNAME As String,  _
                    ByVal FINE_AMNT As Decimal,  _
                    ByVal ITEM_ID As Integer,  _
                    ByVal LAST_UPD_DTE As Date,  _
                    ByVal LAST_UPD_PSN As String,  _
                    ByVal PAID As Boolean,  _
                    ByVal PAID_DATE As Date,  _
                    ByVal REASON As String,  _
                    ByVal RENTED_DTE As Date,  _
                    ByVal RENTL_DUE_DTE As Date,  _
                    ByVal RENTL_TRANS_ID As Integer) As vw_CustomerFinesRow
            Dim rowvw_CustomerFinesRow As vw_CustomerFinesRow = CType(Me.NewRow,vw_CustomerFinesRow)
            Dim columnValuesArray() As Object = New Object() {ACC_BAL, ACC_STATUS, CUST_DOB, CUST_ID_NO, CUST_NAME, CUST_REF, CUST_SURNAME, FINE_AMNT, Nothing, ITEM_ID, LAST_UPD_DTE, LAST_UPD_PSN, PAID, PAID_DATE, REASON, RENTED_DTE, RENTL_DUE_DTE, RENTL_TRANS_ID}
            rowvw_CustomerFinesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvw_CustomerFinesRow)
            Return rowvw_CustomerFinesRow
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As vw_CustomerFinesDataTable = CType(MyBase.Clone,vw_CustomerFinesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vw_CustomerFinesDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnACC_BAL = MyBase.Columns("ACC_BAL")
            Me.columnACC_STATUS = MyBase.Columns("ACC_STATUS")
            Me.columnCUST_DOB = MyBase.Columns("CUST_DOB")
            Me.columnCUST_ID_NO = MyBase.Columns("CUST_ID_NO")
            Me.columnCUST_NAME = MyBase.Columns("CUST_NAME")
            Me.columnCUST_REF = MyBase.Columns("CUST_REF")
            Me.columnCUST_SURNAME = MyBase.Columns("CUST_SURNAME")
            Me.columnFINE_AMNT = MyBase.Columns("FINE_AMNT")
            Me.columnFINE_ID = MyBase.Columns("FINE_ID")
            Me.columnITEM_ID = MyBase.Columns("ITEM_ID")
            Me.columnLAST_UPD_DTE = MyBase.Columns("LAST_UPD_DTE")
            Me.columnLAST_UPD_PSN = MyBase.Columns("LAST_UPD_PSN")
            Me.columnPAID = MyBase.Columns("PAID")
            Me.columnPAID_DATE = MyBase.Columns("PAID_DATE")
            Me.columnREASON = MyBase.Columns("REASON")
            Me.columnRENTED_DTE = MyBase.Columns("RENTED_DTE")
            Me.columnRENTL_DUE_DTE = MyBase.Columns("RENTL_DUE_DTE")
            Me.columnRENTL_TRANS_ID = MyBase.Columns("RENTL_TRANS_ID")
        End Sub
        
        Private Sub InitClass()
            Me.columnACC_BAL = New Global.System.Data.DataColumn("ACC_BAL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACC_BAL)
            Me.columnACC_STATUS = New Global.System.Data.DataColumn("ACC_STATUS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACC_STATUS)
            Me.columnCUST_DOB = New Global.System.Data.DataColumn("CUST_DOB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_DOB)
            Me.columnCUST_ID_NO = New Global.System.Data.DataColumn("CUST_ID_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_ID_NO)
            Me.columnCUST_NAME = New Global.System.Data.DataColumn("CUST_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_NAME)
            Me.columnCUST_REF = New Global.System.Data.DataColumn("CUST_REF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_REF)
            Me.columnCUST_SURNAME = New Global.System.Data.DataColumn("CUST_SURNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST_SURNAME)
            Me.columnFINE_AMNT = New Global.System.Data.DataColumn("FINE_AMNT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFINE_AMNT)
            Me.columnFINE_ID = New Global.System.Data.DataColumn("FINE_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFINE_ID)
            Me.columnITEM_ID = New Global.System.Data.DataColumn("ITEM_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITEM_ID)
            Me.columnLAST_UPD_DTE = New Global.System.Data.DataColumn("LAST_UPD_DTE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAST_UPD_DTE)
            Me.columnLAST_UPD_PSN = New Global.System.Data.DataColumn("LAST_UPD_PSN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAST_UPD_PSN)
            Me.columnPAID = New Global.System.Data.DataColumn("PAID", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAID)
            Me.columnPAID_DATE = New Global.System.Data.DataColumn("PAID_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAID_DATE)
            Me.columnREASON = New Global.System.Data.DataColumn("REASON", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREASON)
            Me.columnRENTED_DTE = New Global.System.Data.DataColumn("RENTED_DTE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRENTED_DTE)
            Me.columnRENTL_DUE_DTE = New Global.System.Data.DataColumn("RENTL_DUE_DTE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRENTL_DUE_DTE)
            Me.columnRENTL_TRANS_ID = New Global.System.Data.DataColumn("RENTL_TRANS_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRENTL_TRANS_ID)
            Me.columnFINE_ID.AutoIncrement = true
        End Sub
        
        Public Function Newvw_CustomerFinesRow() As vw_CustomerFinesRow
            Return CType(Me.NewRow,vw_CustomerFinesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_CustomerFinesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_CustomerFinesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent vw_CustomerFinesRowChanged(Me, New vw_CustomerFinesRowChangeEvent(CType(e.Row,vw_CustomerFinesRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent vw_CustomerFinesRowChanging(Me, New vw_CustomerFinesRowChangeEvent(CType(e.Row,vw_CustomerFinesRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent vw_CustomerFinesRowDeleted(Me, New vw_CustomerFinesRowChangeEvent(CType(e.Row,vw_CustomerFinesRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent vw_CustomerFinesRowDeleting(Me, New vw_CustomerFinesRowChangeEvent(CType(e.Row,vw_CustomerFinesRow), e.Action))
        End Sub
        
        Public Sub Removevw_CustomerFinesRow(ByVal row As vw_CustomerFinesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class vw_CustomerFinesRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw_CustomerFines As vw_CustomerFinesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw_CustomerFines = CType(Me.Table,vw_CustomerFinesDataTable)
        End Sub
        
        Public Property ACC_BAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.ACC_BALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.ACC_BALColumn) = value
            End Set
        End Property
        
        Public Property ACC_STATUS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.ACC_STATUSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.ACC_STATUSColumn) = value
            End Set
        End Property
        
        Public Property CUST_DOB() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.CUST_DOBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.CUST_DOBColumn) = value
            End Set
        End Property
        
        Public Property CUST_ID_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.CUST_ID_NOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.CUST_ID_NOColumn) = value
            End Set
        End Property
        
        Public Property CUST_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.CUST_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.CUST_NAMEColumn) = value
            End Set
        End Property
        
        Public Property CUST_REF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.CUST_REFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.CUST_REFColumn) = value
            End Set
        End Property
        
        Public Property CUST_SURNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.CUST_SURNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.CUST_SURNAMEColumn) = value
            End Set
        End Property
        
        Public Property FINE_AMNT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.FINE_AMNTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.FINE_AMNTColumn) = value
            End Set
        End Property
        
        Public Property FINE_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.FINE_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.FINE_IDColumn) = value
            End Set
        End Property
        
        Public Property ITEM_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.ITEM_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.ITEM_IDColumn) = value
            End Set
        End Property
        
        Public Property LAST_UPD_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.LAST_UPD_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.LAST_UPD_DTEColumn) = value
            End Set
        End Property
        
        Public Property LAST_UPD_PSN() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.LAST_UPD_PSNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.LAST_UPD_PSNColumn) = value
            End Set
        End Property
        
        Public Property PAID() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.PAIDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.PAIDColumn) = value
            End Set
        End Property
        
        Public Property PAID_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.PAID_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.PAID_DATEColumn) = value
            End Set
        End Property
        
        Public Property REASON() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.REASONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.REASONColumn) = value
            End Set
        End Property
        
        Public Property RENTED_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.RENTED_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.RENTED_DTEColumn) = value
            End Set
        End Property
        
        Public Property RENTL_DUE_DTE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.RENTL_DUE_DTEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.RENTL_DUE_DTEColumn) = value
            End Set
        End Property
        
        Public Property RENTL_TRANS_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_CustomerFines.RENTL_TRANS_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_CustomerFines.RENTL_TRANS_IDColumn) = value
            End Set
        End Property
        
        Public Function IsACC_BALNull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.ACC_BALColumn)
        End Function
        
        Public Sub SetACC_BALNull()
            Me(Me.tablevw_CustomerFines.ACC_BALColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsACC_STATUSNull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.ACC_STATUSColumn)
        End Function
        
        Public Sub SetACC_STATUSNull()
            Me(Me.tablevw_CustomerFines.ACC_STATUSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_DOBNull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.CUST_DOBColumn)
        End Function
        
        Public Sub SetCUST_DOBNull()
            Me(Me.tablevw_CustomerFines.CUST_DOBColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_ID_NONull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.CUST_ID_NOColumn)
        End Function
        
        Public Sub SetCUST_ID_NONull()
            Me(Me.tablevw_CustomerFines.CUST_ID_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_NAMENull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.CUST_NAMEColumn)
        End Function
        
        Public Sub SetCUST_NAMENull()
            Me(Me.tablevw_CustomerFines.CUST_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_REFNull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.CUST_REFColumn)
        End Function
        
        Public Sub SetCUST_REFNull()
            Me(Me.tablevw_CustomerFines.CUST_REFColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCUST_SURNAMENull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.CUST_SURNAMEColumn)
        End Function
        
        Public Sub SetCUST_SURNAMENull()
            Me(Me.tablevw_CustomerFines.CUST_SURNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFINE_AMNTNull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.FINE_AMNTColumn)
        End Function
        
        Public Sub SetFINE_AMNTNull()
            Me(Me.tablevw_CustomerFines.FINE_AMNTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFINE_IDNull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.FINE_IDColumn)
        End Function
        
        Public Sub SetFINE_IDNull()
            Me(Me.tablevw_CustomerFines.FINE_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsITEM_IDNull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.ITEM_IDColumn)
        End Function
        
        Public Sub SetITEM_IDNull()
            Me(Me.tablevw_CustomerFines.ITEM_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLAST_UPD_DTENull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.LAST_UPD_DTEColumn)
        End Function
        
        Public Sub SetLAST_UPD_DTENull()
            Me(Me.tablevw_CustomerFines.LAST_UPD_DTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLAST_UPD_PSNNull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.LAST_UPD_PSNColumn)
        End Function
        
        Public Sub SetLAST_UPD_PSNNull()
            Me(Me.tablevw_CustomerFines.LAST_UPD_PSNColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPAIDNull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.PAIDColumn)
        End Function
        
        Public Sub SetPAIDNull()
            Me(Me.tablevw_CustomerFines.PAIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPAID_DATENull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.PAID_DATEColumn)
        End Function
        
        Public Sub SetPAID_DATENull()
            Me(Me.tablevw_CustomerFines.PAID_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsREASONNull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.REASONColumn)
        End Function
        
        Public Sub SetREASONNull()
            Me(Me.tablevw_CustomerFines.REASONColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRENTED_DTENull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.RENTED_DTEColumn)
        End Function
        
        Public Sub SetRENTED_DTENull()
            Me(Me.tablevw_CustomerFines.RENTED_DTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRENTL_DUE_DTENull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.RENTL_DUE_DTEColumn)
        End Function
        
        Public Sub SetRENTL_DUE_DTENull()
            Me(Me.tablevw_CustomerFines.RENTL_DUE_DTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRENTL_TRANS_IDNull() As Boolean
            Return Me.IsNull(Me.tablevw_CustomerFines.RENTL_TRANS_IDColumn)
        End Function
        
        Public Sub SetRENTL_TRANS_IDNull()
            Me(Me.tablevw_CustomerFines.RENTL_TRANS_IDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class vw_CustomerFinesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As vw_CustomerFinesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As vw_CustomerFinesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As vw_CustomerFinesRow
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
End Class
