Partial Public Class DS_ITEMS_RENTED_BY_CUST
    Inherits Global.System.Data.DataSet
End Class
