<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Softwaresettings
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents UserButton8 As UserButton.UserButton
    Friend WithEvents UserButton9 As UserButton.UserButton
    Friend WithEvents UserButton10 As UserButton.UserButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ColorBox1 As ColorBox.ColorBox
    Friend WithEvents ColorBox2 As ColorBox.ColorBox
    Friend WithEvents ColorBox3 As ColorBox.ColorBox
    Friend WithEvents ColorBox4 As ColorBox.ColorBox
    Friend WithEvents ColorBox5 As ColorBox.ColorBox
    Friend WithEvents ColorBox6 As ColorBox.ColorBox
    Friend WithEvents ColorBox7 As ColorBox.ColorBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ColorBox8 As ColorBox.ColorBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtPurchaseLedger As UserComboBox.UserComboBox
    Friend WithEvents TxtDebitNoteLedger As UserComboBox.UserComboBox
    Friend WithEvents TxtCDCr As UserComboBox.UserComboBox
    Friend WithEvents TxtSalesLedger As UserComboBox.UserComboBox
    Friend WithEvents TxtCreditNoteledger As UserComboBox.UserComboBox
    Friend WithEvents TxtCDDr As UserComboBox.UserComboBox
    Friend WithEvents BtnSaveDefLedger As UserButton.UserButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtserviceIncome As UserComboBox.UserComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtCashLedger As UserComboBox.UserComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtSalaryLedger As UserComboBox.UserComboBox
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtCmpName As System.Windows.Forms.TextBox
    Friend WithEvents TxtCmpTitle As System.Windows.Forms.TextBox
    Friend WithEvents TxtCmpStreet As System.Windows.Forms.TextBox
    Friend WithEvents TxtCmpCity As System.Windows.Forms.TextBox
    Friend WithEvents TxtCmpState As System.Windows.Forms.TextBox
    Friend WithEvents TxtCmpZip As System.Windows.Forms.TextBox
    Friend WithEvents TxtCmpCountry As System.Windows.Forms.TextBox
    Friend WithEvents TxtCmpBphone As System.Windows.Forms.TextBox
    Friend WithEvents TxtCmpMphone As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TxtCmpFphone As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TxtCmpEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TxtCmpTinNo As System.Windows.Forms.TextBox
    Friend WithEvents TxtCmpSalesTaxNo As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents txtCompanyType As System.Windows.Forms.ComboBox
    Friend WithEvents TxtledgerPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents UserButton2 As UserButton.UserButton
    Friend WithEvents BtnGetPhoto As UserButton.UserButton
    Friend WithEvents TxtBackArrageType As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents TxtPayMethod As System.Windows.Forms.CheckBox
    Friend WithEvents TxtPayMethod1 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtAllowFreeQty As System.Windows.Forms.CheckBox
    Friend WithEvents TxtAutoBackUp As System.Windows.Forms.CheckBox
    Friend WithEvents TxtAutoCreateLedger As System.Windows.Forms.CheckBox
    Friend WithEvents TxtallowCustPriceList As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIsCreateStock As System.Windows.Forms.CheckBox
    Friend WithEvents UserButton3 As UserButton.UserButton
    Friend WithEvents BtnNew As UserButton.UserButton
    Friend WithEvents txtISshipping As System.Windows.Forms.CheckBox
    Friend WithEvents txtIsLastPrice As System.Windows.Forms.CheckBox
End Class
