' Puts keyboard focus on the invoice number box whenever this control's window handle is created.
Partial Public Class InventoryFormAdvVAT
    Inherits System.Windows.Forms.UserControl

    Private Sub InventoryVoucher_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        TxtInvoiceNo.Focus()
    End Sub

End Class
