''' <summary>
''' Adds a received quantity to a product's stock; the form and its code are frmProd_AdjustStock's.
''' </summary>
Public Class frmProd_ReceiveStock
    Inherits frmProd_AdjustStock

    Public Sub New()
        MyBase.New()
        AddToStock = True
        Me.Name = "frmProd_ReceiveStock"
        Me.Text = "Receive Stock"
        lblQty.Text = "Quantity received:"
    End Sub
End Class
