' When its window handle is created, the control focuses the invoice number box and hides the menu
' strip.
Partial Public Class InventoryFormAddvanceLVH
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Despite its name, this runs on HandleCreated, so it runs again whenever the handle is
    ''' recreated.
    ''' </summary>
    Private Sub InventoryVoucher_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        TxtInvoiceNo.Focus()
        MenuStrip1.Visible = False
    End Sub
End Class
