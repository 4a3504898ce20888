Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'DefaultViewToolStripMenuItem1
        '
        Me.DefaultViewToolStripMenuItem1.Name = "DefaultViewToolStripMenuItem1"
        Me.DefaultViewToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.DefaultViewToolStripMenuItem1.Text = "Default View"
        '
        'cmincomecols
        '
        Me.cmincomecols.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IconToolStripMenuItem1, Me.IncomeNameToolStripMenuItem, Me.AmountToolStripMenuItem1, Me.AccountToolStripMenuItem1, Me.MethodToolStripMenuItem1, Me.PatternToolStripMenuItem1, Me.MonthlyAmountToolStripMenuItem1, Me.CategoryToolStripMenuItem2, Me.StartDateToolStripMenuItem1, Me.NotesToolStripMenuItem2, Me.ToolStripSeparator9, Me.tsincomefit, Me.tsincomefill, Me.ToolStripSeparator10, Me.DefaultViewToolStripMenuItem})
        Me.cmincomecols.Name = "cmincomecols"
        Me.cmincomecols.Size = New System.Drawing.Size(176, 302)
        '
        'IconToolStripMenuItem1
        '
        Me.IconToolStripMenuItem1.Checked = True
        Me.IconToolStripMenuItem1.CheckOnClick = True
        Me.IconToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IconToolStripMenuItem1.Name = "IconToolStripMenuItem1"
        Me.IconToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.IconToolStripMenuItem1.Text = "Icon"
        '
        'IncomeNameToolStripMenuItem
        '
        Me.IncomeNameToolStripMenuItem.Checked = True
        Me.IncomeNameToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IncomeNameToolStripMenuItem.Enabled = False
        Me.IncomeNameToolStripMenuItem.Name = "IncomeNameToolStripMenuItem"
        Me.IncomeNameToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.IncomeNameToolStripMenuItem.Text = "Income Name"
        '
        'AmountToolStripMenuItem1
        '
        Me.AmountToolStripMenuItem1.Checked = True
        Me.AmountToolStripMenuItem1.CheckOnClick = True
        Me.AmountToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AmountToolStripMenuItem1.Name = "AmountToolStripMenuItem1"
        Me.AmountToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.AmountToolStripMenuItem1.Text = "Amount"
        '
        'AccountToolStripMenuItem1
        '
        Me.AccountToolStripMenuItem1.Checked = True
        Me.AccountToolStripMenuItem1.CheckOnClick = True
        Me.AccountToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AccountToolStripMenuItem1.Name = "AccountToolStripMenuItem1"
        Me.AccountToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.AccountToolStripMenuItem1.Text = "Account"
        '
        'MethodToolStripMenuItem1
        '
        Me.MethodToolStripMenuItem1.Checked = True
        Me.MethodToolStripMenuItem1.CheckOnClick = True
        Me.MethodToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MethodToolStripMenuItem1.Name = "MethodToolStripMenuItem1"
        Me.MethodToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.MethodToolStripMenuItem1.Text = "Method"
        '
        'PatternToolStripMenuItem1
        '
        Me.PatternToolStripMenuItem1.Checked = True
        Me.PatternToolStripMenuItem1.CheckOnClick = True
        Me.PatternToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PatternToolStripMenuItem1.Name = "PatternToolStripMenuItem1"
        Me.PatternToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.PatternToolStripMenuItem1.Text = "Pattern"
        '
        'MonthlyAmountToolStripMenuItem1
        '
        Me.MonthlyAmountToolStripMenuItem1.Checked = True
        Me.MonthlyAmountToolStripMenuItem1.CheckOnClick = True
        Me.MonthlyAmountToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MonthlyAmountToolStripMenuItem1.Name = "MonthlyAmountToolStripMenuItem1"
        Me.MonthlyAmountToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.MonthlyAmountToolStripMenuItem1.Text = "Monthly Amount"
        '
        'CategoryToolStripMenuItem2
        '
        Me.CategoryToolStripMenuItem2.Checked = True
        Me.CategoryToolStripMenuItem2.CheckOnClick = True
        Me.CategoryToolStripMenuItem2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CategoryToolStripMenuItem2.Name = "CategoryToolStripMenuItem2"
        Me.CategoryToolStripMenuItem2.Size = New System.Drawing.Size(175, 22)
        Me.CategoryToolStripMenuItem2.Text = "Category"
        '
        'StartDateToolStripMenuItem1
        '
        Me.StartDateToolStripMenuItem1.CheckOnClick = True
        Me.StartDateToolStripMenuItem1.Name = "StartDateToolStripMenuItem1"
        Me.StartDateToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.StartDateToolStripMenuItem1.Text = "Start Date"
        '
        'NotesToolStripMenuItem2
        '
        Me.NotesToolStripMenuItem2.CheckOnClick = True
        Me.NotesToolStripMenuItem2.Name = "NotesToolStripMenuItem2"
        Me.NotesToolStripMenuItem2.Size = New System.Drawing.Size(175, 22)
        Me.NotesToolStripMenuItem2.Text = "Notes"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(172, 6)
        '
        'tsincomefit
        '
        Me.tsincomefit.Name = "tsincomefit"
        Me.tsincomefit.Size = New System.Drawing.Size(175, 22)
        Me.tsincomefit.Text = "Size Columns to Fit"
        '
        'tsincomefill
        '
        Me.tsincomefill.Name = "tsincomefill"
        Me.tsincomefill.Size = New System.Drawing.Size(175, 22)
        Me.tsincomefill.Text = "Fill Columns"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(172, 6)
        '
        'DefaultViewToolStripMenuItem
        '
        Me.DefaultViewToolStripMenuItem.Name = "DefaultViewToolStripMenuItem"
        Me.DefaultViewToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.DefaultViewToolStripMenuItem.Text = "Default View"
        '
        'DataGridViewImageColumn4
        '
        Me.DataGridViewImageColumn4.FillWeight = 2.0!
        Me.DataGridViewImageColumn4.HeaderText = ""
        Me.DataGridViewImageColumn4.Image = CType(resources.GetObject("DataGridViewImageColumn4.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn4.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.DataGridViewImageColumn4.MinimumWidth = 20
        Me.DataGridViewImageColumn4.Name = "DataGridViewImageColumn4"
        Me.DataGridViewImageColumn4.ReadOnly = True
        Me.DataGridViewImageColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn4.Width = 22
        '
        'DataGridViewImageColumn5
        '
        Me.DataGridViewImageColumn5.FillWeight = 2.0!
        Me.DataGridViewImageColumn5.HeaderText = ""
        Me.DataGridViewImageColumn5.Image = CType(resources.GetObject("DataGridViewImageColumn5.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn5.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.DataGridViewImageColumn5.MinimumWidth = 20
        Me.DataGridViewImageColumn5.Name = "DataGridViewImageColumn5"
        Me.DataGridViewImageColumn5.ReadOnly = True
        Me.DataGridViewImageColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn5.Width = 20
        '
        'DataGridViewImageColumn6
        '
        Me.DataGridViewImageColumn6.FillWeight = 2.0!
        Me.DataGridViewImageColumn6.HeaderText = ""
        Me.DataGridViewImageColumn6.Image = CType(resources.GetObject("DataGridViewImageColumn6.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn6.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.DataGridViewImageColumn6.MinimumWidth = 20
        Me.DataGridViewImageColumn6.Name = "DataGridViewImageColumn6"
        Me.DataGridViewImageColumn6.ReadOnly = True
        Me.DataGridViewImageColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn6.Width = 22
        '
        'Label41
        '
        Me.Label41.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Image = CType(resources.GetObject("Label41.Image"), System.Drawing.Image)
        Me.Label41.Location = New System.Drawing.Point(34, 3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(19, 94)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "Tuesday"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label79.AutoSize = True
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Image = CType(resources.GetObject("Label79.Image"), System.Drawing.Image)
        Me.Label79.Location = New System.Drawing.Point(88, 3)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(74, 20)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "Tuesday"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(882, 554)
        Me.Controls.Add(Me.body)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(898, 590)
        Me.MinimumSize = New System.Drawing.Size(898, 590)
        Me.Name = "Form1"
        Me.Text = "DalroLor"
        CType(Me.BillsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncomeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mainsplitter.Panel1.ResumeLayout(False)
        Me.mainsplitter.Panel1.PerformLayout()
        Me.mainsplitter.Panel2.ResumeLayout(False)
        Me.mainsplitter.ResumeLayout(False)
        Me.filterstrip.ResumeLayout(False)
        Me.filterstrip.PerformLayout()
        Me.pnaddbillitm.ResumeLayout(False)
        Me.pnaddincome.ResumeLayout(False)
        Me.pncalcontrol.ResumeLayout(False)
        Me.pncalcontrol.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tsaccounts.ResumeLayout(False)
        Me.tsaccounts.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnstart.ResumeLayout(False)
        Me.pnstart.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnreportbrowser.ResumeLayout(False)
        Me.pnaddshopitm.ResumeLayout(False)
        CType(Me.ShoppingBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgbills, System.ComponentModel.ISupportInitialize).EndInit()
        Me.expensemenu.ResumeLayout(False)
        Me.pnoverview.ResumeLayout(False)
        Me.pnoverview.PerformLayout()
        CType(Me.dgupcoming, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblcalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbincome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbexpenses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgincome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.incomemmenu.ResumeLayout(False)
        CType(Me.dgshopping, System.ComponentModel.ISupportInitialize).EndInit()
        Me.shopmenu.ResumeLayout(False)
        Me.calendarback.ResumeLayout(False)
        Me.calendarback.PerformLayout()
        Me.pnnoitems.ResumeLayout(False)
        Me.pnheader.ResumeLayout(False)
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        CType(Me.calendarlink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnsettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.overviewlink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.expenseslink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.reportslink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.incomelink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.syncbutton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shoppinglink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.body.Panel1.ResumeLayout(False)
        Me.body.Panel2.ResumeLayout(False)
        Me.body.Panel2.PerformLayout()
        Me.body.ResumeLayout(False)
        Me.statusbar.ResumeLayout(False)
        Me.statusbar.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmshopcols.ResumeLayout(False)
        Me.cmbillcolums.ResumeLayout(False)
        Me.cmincomecols.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
