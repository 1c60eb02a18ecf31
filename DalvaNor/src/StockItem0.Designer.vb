<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockItem0
    Inherits DalvaNor.OpeningStock

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Size and colour are not kept for the simple company types
        '
        Me.TableLayoutPanel3.ColumnStyles(2).SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableLayoutPanel3.ColumnStyles(2).Width = 0.0!
        Me.TableLayoutPanel3.ColumnStyles(3).SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableLayoutPanel3.ColumnStyles(3).Width = 0.0!
        Me.TxtSize.Visible = False
        Me.UserLabel25.Visible = False
        Me.TxtColor.Visible = False
        Me.UserLabel26.Visible = False
        Me.tsize.Visible = False
        Me.tcolor.Visible = False
        Me.TxtMRP.Text = "0.00"
        Me.UserLabel1.Text = "CREATE STOCK ITEM / OPENING STOCK ENTRY"
        '
        'StockItem0
        '
        Me.Name = "StockItem0"
        Me.Text = "Stock Items/ Create New Stock"
        Me.ResumeLayout(False)

    End Sub

End Class
