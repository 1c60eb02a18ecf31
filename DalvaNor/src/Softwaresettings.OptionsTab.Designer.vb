Partial Class Softwaresettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart11()
        '
        'Label47
        '
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(117, 15)
        Me.Label47.TabIndex = 38
        Me.Label47.Text = "SalesTax No:"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 390)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(117, 15)
        Me.Label21.TabIndex = 38
        Me.Label21.Text = "Company Type"
        '
        'UserButton1
        '
        Me.UserButton1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Image = My.Resources.Resources.save1
        Me.UserButton1.Location = New System.Drawing.Point(370, 414)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(147, 44)
        Me.UserButton1.TabIndex = 39
        Me.UserButton1.Text = "Save"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'txtCompanyType
        '
        Me.txtCompanyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtCompanyType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCompanyType.FormattingEnabled = True
        Me.txtCompanyType.Items.AddRange(New Object() {"SimpleInvoice", "SimpleWithVAT", "AdvacedInvoice", "AdvancedWithVAT", "AdvancedInvoiceSimpleVATWithoutColor", "AdvancedInvoiceVATWithoutColor", "AdvancedWithAddDiscountwithColor"})
        Me.txtCompanyType.Location = New System.Drawing.Point(126, 387)
        Me.txtCompanyType.Name = "txtCompanyType"
        Me.txtCompanyType.Size = New System.Drawing.Size(305, 23)
        Me.txtCompanyType.TabIndex = 43
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.UserButton3)
        Me.TabPage4.Controls.Add(Me.BtnNew)
        Me.TabPage4.Controls.Add(Me.UserLabel2)
        Me.TabPage4.Controls.Add(Me.TxtPayMethod)
        Me.TabPage4.Controls.Add(Me.TxtPayMethod1)
        Me.TabPage4.Controls.Add(Me.txtISshipping)
        Me.TabPage4.Controls.Add(Me.TxtAllowFreeQty)
        Me.TabPage4.Controls.Add(Me.TxtAutoBackUp)
        Me.TabPage4.Controls.Add(Me.TxtAutoCreateLedger)
        Me.TabPage4.Controls.Add(Me.txtIsLastPrice)
        Me.TabPage4.Controls.Add(Me.TxtallowCustPriceList)
        Me.TabPage4.Controls.Add(Me.TxtIsCreateStock)
        Me.TabPage4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(771, 487)
        Me.TabPage4.TabIndex = 5
        Me.TabPage4.Text = "Options"
        '
        'UserButton3
        '
        Me.UserButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserButton3.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton3.Image = My.Resources.Resources.close32
        Me.UserButton3.Location = New System.Drawing.Point(147, 404)
        Me.UserButton3.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton3.Name = "UserButton3"
        Me.UserButton3.Size = New System.Drawing.Size(150, 53)
        Me.UserButton3.TabIndex = 12
        Me.UserButton3.Text = "Close"
        Me.UserButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton3.UseFunctionKeys = False
        Me.UserButton3.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnNew.Image = My.Resources.Resources.save1
        Me.BtnNew.Location = New System.Drawing.Point(443, 404)
        Me.BtnNew.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(150, 53)
        Me.BtnNew.TabIndex = 11
        Me.BtnNew.Text = "Save"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnNew.UseFunctionKeys = False
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(28, 110)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(308, 15)
        Me.UserLabel2.TabIndex = 10
        Me.UserLabel2.Text = "Default Payment Method in Invenory Vouchers?"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'TxtPayMethod
        '
        Me.TxtPayMethod.AutoSize = True
        Me.TxtPayMethod.Location = New System.Drawing.Point(60, 159)
        Me.TxtPayMethod.Name = "TxtPayMethod"
        Me.TxtPayMethod.Size = New System.Drawing.Size(142, 19)
        Me.TxtPayMethod.TabIndex = 8
        Me.TxtPayMethod.Text = "By Credit Payment"
        Me.TxtPayMethod.UseVisualStyleBackColor = True
        '
        'TxtPayMethod1
        '
        Me.TxtPayMethod1.AutoSize = True
        Me.TxtPayMethod1.Location = New System.Drawing.Point(60, 136)
        Me.TxtPayMethod1.Name = "TxtPayMethod1"
        Me.TxtPayMethod1.Size = New System.Drawing.Size(136, 19)
        Me.TxtPayMethod1.TabIndex = 9
        Me.TxtPayMethod1.Text = "By Cash Payment"
        Me.TxtPayMethod1.UseVisualStyleBackColor = True
        '
        'txtISshipping
        '
        Me.txtISshipping.AutoSize = True
        Me.txtISshipping.Location = New System.Drawing.Point(31, 307)
        Me.txtISshipping.Name = "txtISshipping"
        Me.txtISshipping.Size = New System.Drawing.Size(170, 19)
        Me.txtISshipping.TabIndex = 7
        Me.txtISshipping.Text = "Allow Shipping Details"
        Me.txtISshipping.UseVisualStyleBackColor = True
        '
        'TxtAllowFreeQty
        '
        Me.TxtAllowFreeQty.AutoSize = True
        Me.TxtAllowFreeQty.Location = New System.Drawing.Point(31, 256)
        Me.TxtAllowFreeQty.Name = "TxtAllowFreeQty"
        Me.TxtAllowFreeQty.Size = New System.Drawing.Size(374, 19)
        Me.TxtAllowFreeQty.TabIndex = 7
        Me.TxtAllowFreeQty.Text = "Allow Zero Amounts(Used For Free Quantity in Invoice)"
        Me.TxtAllowFreeQty.UseVisualStyleBackColor = True
        '
        'TxtAutoBackUp
        '
        Me.TxtAutoBackUp.AutoSize = True
        Me.TxtAutoBackUp.Location = New System.Drawing.Point(31, 207)
        Me.TxtAutoBackUp.Name = "TxtAutoBackUp"
        Me.TxtAutoBackUp.Size = New System.Drawing.Size(208, 19)
        Me.TxtAutoBackUp.TabIndex = 3
        Me.TxtAutoBackUp.Text = "Allow Auto Backup Database"
        Me.TxtAutoBackUp.UseVisualStyleBackColor = True
        '
        'TxtAutoCreateLedger
        '
        Me.TxtAutoCreateLedger.AutoSize = True
        Me.TxtAutoCreateLedger.Location = New System.Drawing.Point(490, 68)
        Me.TxtAutoCreateLedger.Name = "TxtAutoCreateLedger"
        Me.TxtAutoCreateLedger.Size = New System.Drawing.Size(194, 19)
        Me.TxtAutoCreateLedger.TabIndex = 4
        Me.TxtAutoCreateLedger.Text = "Allow Auto Create Ledgers"
        Me.TxtAutoCreateLedger.UseVisualStyleBackColor = True
        Me.TxtAutoCreateLedger.Visible = False
        '
        'txtIsLastPrice
        '
        Me.txtIsLastPrice.AutoSize = True
        Me.txtIsLastPrice.Location = New System.Drawing.Point(60, 71)
        Me.txtIsLastPrice.Name = "txtIsLastPrice"
        Me.txtIsLastPrice.Size = New System.Drawing.Size(202, 19)
        Me.txtIsLastPrice.TabIndex = 5
        Me.txtIsLastPrice.Text = "Allow Last Sales Price Rate"
        Me.txtIsLastPrice.UseVisualStyleBackColor = True
        '
        'TxtallowCustPriceList
        '
        Me.TxtallowCustPriceList.AutoSize = True
        Me.TxtallowCustPriceList.Location = New System.Drawing.Point(31, 54)
        Me.TxtallowCustPriceList.Name = "TxtallowCustPriceList"
        Me.TxtallowCustPriceList.Size = New System.Drawing.Size(189, 19)
        Me.TxtallowCustPriceList.TabIndex = 5
        Me.TxtallowCustPriceList.Text = "Allow Customer Price List"
        Me.TxtallowCustPriceList.UseVisualStyleBackColor = True
        '
        'TxtIsCreateStock
        '
        Me.TxtIsCreateStock.AutoSize = True
        Me.TxtIsCreateStock.Location = New System.Drawing.Point(31, 19)
        Me.TxtIsCreateStock.Name = "TxtIsCreateStock"
        Me.TxtIsCreateStock.Size = New System.Drawing.Size(409, 19)
        Me.TxtIsCreateStock.TabIndex = 6
        Me.TxtIsCreateStock.Text = "Allow to Create Stock Items instatly while entering in invoice"
        Me.TxtIsCreateStock.UseVisualStyleBackColor = True
        '
        'UserLabel1
        '
        Me.UserLabel1.BackColor = System.Drawing.Color.Black
        Me.UserLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.ForeColor = System.Drawing.Color.White
        Me.UserLabel1.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.Size = New System.Drawing.Size(779, 32)
        Me.UserLabel1.TabIndex = 1
        Me.UserLabel1.Text = "SOFTWARE SETTINGS"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'Softwaresettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(785, 566)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "Softwaresettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Software Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.TxtledgerPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
