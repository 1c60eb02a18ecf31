<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Company
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtCmpName = New System.Windows.Forms.TextBox()
        Me.TxtCmpTitle = New System.Windows.Forms.TextBox()
        Me.TxtCmpStreet = New System.Windows.Forms.TextBox()
        Me.TxtCmpCity = New System.Windows.Forms.TextBox()
        Me.TxtCmpState = New System.Windows.Forms.TextBox()
        Me.TxtCmpZip = New System.Windows.Forms.TextBox()
        Me.TxtCmpCountry = New System.Windows.Forms.TextBox()
        Me.TxtCmpBphone = New System.Windows.Forms.TextBox()
        Me.TxtCmpMphone = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TxtCmpFphone = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TxtCmpEmail = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TxtCmpTinNo = New System.Windows.Forms.TextBox()
        Me.TxtCmpSalesTaxNo = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TxtProdID = New System.Windows.Forms.TextBox()
        Me.TxtKey = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCompanyType = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UserButton1 = New UserButton.UserButton()
        Me.btnSave = New UserButton.UserButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel13, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.613306!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 94.3867!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(704, 542)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel13.ColumnCount = 2
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 123.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpName, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpTitle, 1, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpStreet, 1, 4)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpCity, 1, 5)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpState, 1, 6)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpZip, 1, 7)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpCountry, 1, 8)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpBphone, 1, 10)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpMphone, 1, 11)
        Me.TableLayoutPanel13.Controls.Add(Me.Label33, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label34, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.Label35, 0, 3)
        Me.TableLayoutPanel13.Controls.Add(Me.Label36, 0, 4)
        Me.TableLayoutPanel13.Controls.Add(Me.Label37, 0, 5)
        Me.TableLayoutPanel13.Controls.Add(Me.Label38, 0, 6)
        Me.TableLayoutPanel13.Controls.Add(Me.Label39, 0, 7)
        Me.TableLayoutPanel13.Controls.Add(Me.Label40, 0, 8)
        Me.TableLayoutPanel13.Controls.Add(Me.Label41, 0, 9)
        Me.TableLayoutPanel13.Controls.Add(Me.Label42, 0, 10)
        Me.TableLayoutPanel13.Controls.Add(Me.Label43, 0, 11)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpFphone, 1, 12)
        Me.TableLayoutPanel13.Controls.Add(Me.Label44, 0, 12)
        Me.TableLayoutPanel13.Controls.Add(Me.Label45, 0, 13)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpEmail, 1, 13)
        Me.TableLayoutPanel13.Controls.Add(Me.Label46, 0, 14)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpTinNo, 1, 14)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpSalesTaxNo, 1, 15)
        Me.TableLayoutPanel13.Controls.Add(Me.Label47, 0, 15)
        Me.TableLayoutPanel13.Controls.Add(Me.Label1, 0, 16)
        Me.TableLayoutPanel13.Controls.Add(Me.Label2, 0, 17)
        Me.TableLayoutPanel13.Controls.Add(Me.Panel2, 1, 17)
        Me.TableLayoutPanel13.Controls.Add(Me.txtCompanyType, 1, 16)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(3, 30)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 18
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(698, 453)
        Me.TableLayoutPanel13.TabIndex = 1
        '
        'TxtCmpName
        '
        Me.TxtCmpName.AcceptsReturn = True
        Me.TxtCmpName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpName.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpName.Location = New System.Drawing.Point(126, 3)
        Me.TxtCmpName.MaxLength = 49
        Me.TxtCmpName.Name = "TxtCmpName"
        Me.TxtCmpName.Size = New System.Drawing.Size(569, 21)
        Me.TxtCmpName.TabIndex = 0
        '
        'TxtCmpTitle
        '
        Me.TxtCmpTitle.AcceptsReturn = True
        Me.TxtCmpTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpTitle.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpTitle.Location = New System.Drawing.Point(126, 27)
        Me.TxtCmpTitle.MaxLength = 49
        Me.TxtCmpTitle.Name = "TxtCmpTitle"
        Me.TxtCmpTitle.Size = New System.Drawing.Size(569, 21)
        Me.TxtCmpTitle.TabIndex = 1
        '
        'TxtCmpStreet
        '
        Me.TxtCmpStreet.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpStreet.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpStreet.Location = New System.Drawing.Point(126, 90)
        Me.TxtCmpStreet.MaxLength = 49
        Me.TxtCmpStreet.Name = "TxtCmpStreet"
        Me.TxtCmpStreet.Size = New System.Drawing.Size(569, 21)
        Me.TxtCmpStreet.TabIndex = 2
        '
        'TxtCmpCity
        '
        Me.TxtCmpCity.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpCity.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpCity.Location = New System.Drawing.Point(126, 120)
        Me.TxtCmpCity.MaxLength = 49
        Me.TxtCmpCity.Name = "TxtCmpCity"
        Me.TxtCmpCity.Size = New System.Drawing.Size(569, 21)
        Me.TxtCmpCity.TabIndex = 3
        '
        'TxtCmpState
        '
        Me.TxtCmpState.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpState.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpState.Location = New System.Drawing.Point(126, 146)
        Me.TxtCmpState.MaxLength = 49
        Me.TxtCmpState.Name = "TxtCmpState"
        Me.TxtCmpState.Size = New System.Drawing.Size(569, 21)
        Me.TxtCmpState.TabIndex = 4
        Me.TxtCmpState.Text = "Andhra Pradesh"
        '
        'TxtCmpZip
        '
        Me.TxtCmpZip.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpZip.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpZip.Location = New System.Drawing.Point(126, 171)
        Me.TxtCmpZip.MaxLength = 49
        Me.TxtCmpZip.Name = "TxtCmpZip"
        Me.TxtCmpZip.Size = New System.Drawing.Size(569, 21)
        Me.TxtCmpZip.TabIndex = 5
        '
        'TxtCmpCountry
        '
        Me.TxtCmpCountry.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpCountry.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpCountry.Location = New System.Drawing.Point(126, 195)
        Me.TxtCmpCountry.MaxLength = 49
        Me.TxtCmpCountry.Name = "TxtCmpCountry"
        Me.TxtCmpCountry.Size = New System.Drawing.Size(569, 21)
        Me.TxtCmpCountry.TabIndex = 6
        Me.TxtCmpCountry.Text = "INDIA"
        '
        'TxtCmpBphone
        '
        Me.TxtCmpBphone.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpBphone.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpBphone.Location = New System.Drawing.Point(126, 243)
        Me.TxtCmpBphone.MaxLength = 34
        Me.TxtCmpBphone.Name = "TxtCmpBphone"
        Me.TxtCmpBphone.Size = New System.Drawing.Size(569, 21)
        Me.TxtCmpBphone.TabIndex = 7
        '
        'TxtCmpMphone
        '
        Me.TxtCmpMphone.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpMphone.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpMphone.Location = New System.Drawing.Point(126, 267)
        Me.TxtCmpMphone.MaxLength = 34
        Me.TxtCmpMphone.Name = "TxtCmpMphone"
        Me.TxtCmpMphone.Size = New System.Drawing.Size(569, 21)
        Me.TxtCmpMphone.TabIndex = 8
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(3, 4)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(117, 15)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Company Name:"
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 28)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(117, 15)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Title:"
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(3, 67)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(117, 15)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "Address Details:"
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(3, 93)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(117, 15)
        Me.Label36.TabIndex = 17
        Me.Label36.Text = "D.No/Street :"
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(3, 122)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(117, 15)
        Me.Label37.TabIndex = 18
        Me.Label37.Text = "City:"
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(3, 148)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(117, 15)
        Me.Label38.TabIndex = 21
        Me.Label38.Text = "State/Province:"
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(3, 172)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(117, 15)
        Me.Label39.TabIndex = 23
        Me.Label39.Text = "Zip/Postal Code"
        '
        'Label40
        '
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(3, 196)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(117, 15)
        Me.Label40.TabIndex = 25
        Me.Label40.Text = "Country:"
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(3, 216)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(117, 24)
        Me.Label41.TabIndex = 27
        Me.Label41.Text = "Contact Numbers :"
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(3, 244)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(117, 15)
        Me.Label42.TabIndex = 28
        Me.Label42.Text = "Bussiness:"
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(3, 268)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(117, 15)
        Me.Label43.TabIndex = 30
        Me.Label43.Text = "Mobile:"
        '
        'TxtCmpFphone
        '
        Me.TxtCmpFphone.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpFphone.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpFphone.Location = New System.Drawing.Point(126, 291)
        Me.TxtCmpFphone.MaxLength = 34
        Me.TxtCmpFphone.Name = "TxtCmpFphone"
        Me.TxtCmpFphone.Size = New System.Drawing.Size(569, 21)
        Me.TxtCmpFphone.TabIndex = 9
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(3, 292)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(117, 15)
        Me.Label44.TabIndex = 32
        Me.Label44.Text = "Fax No:"
        '
        'Label45
        '
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(3, 316)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(117, 15)
        Me.Label45.TabIndex = 34
        Me.Label45.Text = "E-Mail ID:"
        '
        'TxtCmpEmail
        '
        Me.TxtCmpEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpEmail.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpEmail.Location = New System.Drawing.Point(126, 315)
        Me.TxtCmpEmail.MaxLength = 49
        Me.TxtCmpEmail.Name = "TxtCmpEmail"
        Me.TxtCmpEmail.Size = New System.Drawing.Size(569, 21)
        Me.TxtCmpEmail.TabIndex = 10
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(3, 340)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(117, 15)
        Me.Label46.TabIndex = 36
        Me.Label46.Text = "TIN No:"
        '
        'TxtCmpTinNo
        '
        Me.TxtCmpTinNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpTinNo.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpTinNo.Location = New System.Drawing.Point(126, 339)
        Me.TxtCmpTinNo.MaxLength = 49
        Me.TxtCmpTinNo.Name = "TxtCmpTinNo"
        Me.TxtCmpTinNo.Size = New System.Drawing.Size(569, 21)
        Me.TxtCmpTinNo.TabIndex = 11
        '
        'TxtCmpSalesTaxNo
        '
        Me.TxtCmpSalesTaxNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpSalesTaxNo.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpSalesTaxNo.Location = New System.Drawing.Point(126, 363)
        Me.TxtCmpSalesTaxNo.MaxLength = 49
        Me.TxtCmpSalesTaxNo.Name = "TxtCmpSalesTaxNo"
        Me.TxtCmpSalesTaxNo.Size = New System.Drawing.Size(569, 21)
        Me.TxtCmpSalesTaxNo.TabIndex = 12
        '
        'Label47
        '
        Me.Label47.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(3, 364)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(117, 15)
        Me.Label47.TabIndex = 38
        Me.Label47.Text = "SalesTax No:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 390)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 15)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Company Type"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 424)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 15)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Company Type"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TxtProdID)
        Me.Panel2.Controls.Add(Me.TxtKey)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(123, 411)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(575, 42)
        Me.Panel2.TabIndex = 41
        '
        'TxtProdID
        '
        Me.TxtProdID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProdID.ForeColor = System.Drawing.Color.Blue
        Me.TxtProdID.Location = New System.Drawing.Point(314, 17)
        Me.TxtProdID.Name = "TxtProdID"
        Me.TxtProdID.Size = New System.Drawing.Size(203, 22)
        Me.TxtProdID.TabIndex = 1
        '
        'TxtKey
        '
        Me.TxtKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKey.ForeColor = System.Drawing.Color.Blue
        Me.TxtKey.Location = New System.Drawing.Point(3, 18)
        Me.TxtKey.Name = "TxtKey"
        Me.TxtKey.Size = New System.Drawing.Size(305, 22)
        Me.TxtKey.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(311, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 15)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Purchase ID"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 15)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Product Key"
        '
        'txtCompanyType
        '
        Me.txtCompanyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtCompanyType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCompanyType.FormattingEnabled = True
        Me.txtCompanyType.Items.AddRange(New Object() {"SimpleInvoice", "SimpleWithVAT", "AdvacedInvoiceWithColor", "AdvancedWithVATWithColor", "AdvancedInvoiceSimpleVATWithoutColor", "AdvancedInvoiceVATWithoutColor", "AdvancedWithAddDiscountwithColor"})
        Me.txtCompanyType.Location = New System.Drawing.Point(126, 387)
        Me.txtCompanyType.Name = "txtCompanyType"
        Me.txtCompanyType.Size = New System.Drawing.Size(305, 23)
        Me.txtCompanyType.TabIndex = 42
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UserButton1)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Location = New System.Drawing.Point(3, 489)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(698, 50)
        Me.Panel1.TabIndex = 2
        '
        'UserButton1
        '
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Image = My.Resources.Resources.close32
        Me.UserButton1.Location = New System.Drawing.Point(122, 0)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(154, 48)
        Me.UserButton1.TabIndex = 1
        Me.UserButton1.Text = "Close"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.btnSave.Image = My.Resources.Resources.save1
        Me.btnSave.Location = New System.Drawing.Point(462, 1)
        Me.btnSave.LostFocusFontColor = System.Drawing.Color.Blue
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(154, 48)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseFunctionKeys = False
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(698, 27)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "CREATE COMPANY"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Company
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(704, 542)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Company"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Company"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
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
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TxtCmpSalesTaxNo As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As UserButton.UserButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtKey As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TxtProdID As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyType As System.Windows.Forms.ComboBox
End Class
