' Asks for keyboard focus on the invoice number box when the control's window handle is created.
Partial Public Class InventoryFormAdvSimple
    Inherits System.Windows.Forms.UserControl

    Private Sub InventoryVoucher_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        TxtInvoiceNo.Focus()
    End Sub

End Class
