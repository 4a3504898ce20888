<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class shopitem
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(shopitem))
        Me.lbnotetotle = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.txshopitmname = New System.Windows.Forms.TextBox
        Me.txshquantity = New System.Windows.Forms.NumericUpDown
        Me.cbostorename = New System.Windows.Forms.ComboBox
        Me.txshopprice = New System.Windows.Forms.TextBox
        Me.cboshopcategory = New System.Windows.Forms.ComboBox
        Me.cbshitemfor = New System.Windows.Forms.ComboBox
        Me.txshopnotes = New System.Windows.Forms.TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lbshopid = New System.Windows.Forms.Label
        Me.TotalCostTextBox = New System.Windows.Forms.TextBox
        Me.chbought = New System.Windows.Forms.CheckBox
        Me.dttoday = New System.Windows.Forms.DateTimePicker
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.txshquantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbnotetotle
        '
        Me.lbnotetotle.BackColor = System.Drawing.Color.Transparent
        Me.lbnotetotle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbnotetotle.ForeColor = System.Drawing.Color.White
        Me.lbnotetotle.Location = New System.Drawing.Point(16, 285)
        Me.lbnotetotle.Name = "lbnotetotle"
        Me.lbnotetotle.Size = New System.Drawing.Size(93, 19)
        Me.lbnotetotle.TabIndex = 60
        Me.lbnotetotle.Text = "Item Notes:"
        Me.lbnotetotle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(16, 87)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(93, 19)
        Me.Label57.TabIndex = 48
        Me.Label57.Text = "Item Name:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(16, 153)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(93, 19)
        Me.Label56.TabIndex = 47
        Me.Label56.Text = "Store:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(16, 120)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(93, 19)
        Me.Label74.TabIndex = 53
        Me.Label74.Text = "Quantity:"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(16, 186)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(93, 19)
        Me.Label55.TabIndex = 46
        Me.Label55.Text = "Item Cost:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(16, 219)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(93, 19)
        Me.Label54.TabIndex = 43
        Me.Label54.Text = "Category:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(16, 252)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(93, 19)
        Me.Label77.TabIndex = 44
        Me.Label77.Text = "Item for :"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txshopitmname
        '
        Me.txshopitmname.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txshopitmname.Location = New System.Drawing.Point(89, 86)
        Me.txshopitmname.MaxLength = 27
        Me.txshopitmname.Name = "txshopitmname"
        Me.txshopitmname.Size = New System.Drawing.Size(127, 20)
        Me.txshopitmname.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.txshopitmname, "Enter a name for the Item(s).")
        '
        'txshquantity
        '
        Me.txshquantity.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txshquantity.Location = New System.Drawing.Point(89, 119)
        Me.txshquantity.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.txshquantity.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txshquantity.Name = "txshquantity"
        Me.txshquantity.Size = New System.Drawing.Size(127, 20)
        Me.txshquantity.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.txshquantity, "Enter the quantity.")
        Me.txshquantity.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbostorename
        '
        Me.cbostorename.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cbostorename.FormattingEnabled = True
        Me.cbostorename.Location = New System.Drawing.Point(89, 151)
        Me.cbostorename.MaxLength = 27
        Me.cbostorename.Name = "cbostorename"
        Me.cbostorename.Size = New System.Drawing.Size(127, 22)
        Me.cbostorename.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.cbostorename, "Enter the store where the Item(s) are to be purchased from.")
        '
        'txshopprice
        '
        Me.txshopprice.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txshopprice.Location = New System.Drawing.Point(89, 185)
        Me.txshopprice.MaxLength = 10
        Me.txshopprice.Name = "txshopprice"
        Me.txshopprice.Size = New System.Drawing.Size(127, 20)
        Me.txshopprice.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.txshopprice, "Enter the unit price for a single item.")
        '
        'cboshopcategory
        '
        Me.cboshopcategory.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cboshopcategory.FormattingEnabled = True
        Me.cboshopcategory.Items.AddRange(New Object() {"Appliances", "Baby products", "Beauty Products ", "Books/Magazines", "Clothing", "Collectibles ", "Computers", "Electronics ", "Entertainment ", "Flowers", "Fragrance", "Furniture", "Gifts", "Groceries", "Health/Beauty", "Home and Garden", "Movies", "Music", "Office Products", "Other", "Pets", "Photography", "Recreation", "Shoes", "Tools", "Toys and Games", "Vehicles", "Video Games"})
        Me.cboshopcategory.Location = New System.Drawing.Point(89, 217)
        Me.cboshopcategory.MaxLength = 27
        Me.cboshopcategory.Name = "cboshopcategory"
        Me.cboshopcategory.Size = New System.Drawing.Size(127, 22)
        Me.cboshopcategory.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.cboshopcategory, "Enter a category that this item(s) can belong to.")
        '
        'cbshitemfor
        '
        Me.cbshitemfor.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cbshitemfor.FormattingEnabled = True
        Me.cbshitemfor.Items.AddRange(New Object() {"N/A"})
        Me.cbshitemfor.Location = New System.Drawing.Point(89, 250)
        Me.cbshitemfor.MaxLength = 27
        Me.cbshitemfor.Name = "cbshitemfor"
        Me.cbshitemfor.Size = New System.Drawing.Size(127, 22)
        Me.cbshitemfor.TabIndex = 51
        Me.cbshitemfor.Text = "N/A"
        Me.ToolTip1.SetToolTip(Me.cbshitemfor, "Enter whom this Item(s) will be purchased for (optional).")
        '
        'txshopnotes
        '
        Me.txshopnotes.Location = New System.Drawing.Point(87, 284)
        Me.txshopnotes.Multiline = True
        Me.txshopnotes.Name = "txshopnotes"
        Me.txshopnotes.Size = New System.Drawing.Size(129, 48)
        Me.txshopnotes.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.txshopnotes, "Enter any notes that apply (optional).")
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lbshopid
        '
        Me.lbshopid.ForeColor = System.Drawing.Color.White
        Me.lbshopid.Location = New System.Drawing.Point(4, 312)
        Me.lbshopid.Name = "lbshopid"
        Me.lbshopid.Size = New System.Drawing.Size(0, 0)
        Me.lbshopid.TabIndex = 64
        '
        'TotalCostTextBox
        '
        Me.TotalCostTextBox.Location = New System.Drawing.Point(7, 11)
        Me.TotalCostTextBox.Name = "TotalCostTextBox"
        Me.TotalCostTextBox.Size = New System.Drawing.Size(0, 20)
        Me.TotalCostTextBox.TabIndex = 65
        '
        'chbought
        '
        Me.chbought.AutoSize = True
        Me.chbought.ForeColor = System.Drawing.Color.White
        Me.chbought.Location = New System.Drawing.Point(13, 62)
        Me.chbought.Name = "chbought"
        Me.chbought.Size = New System.Drawing.Size(83, 17)
        Me.chbought.TabIndex = 66
        Me.chbought.Text = "Item Bought"
        Me.ToolTip1.SetToolTip(Me.chbought, "Check this box if the item(s) has been purchased.")
        Me.chbought.UseVisualStyleBackColor = True
        '
        'dttoday
        '
        Me.dttoday.Location = New System.Drawing.Point(44, 443)
        Me.dttoday.Name = "dttoday"
        Me.dttoday.Size = New System.Drawing.Size(200, 20)
        Me.dttoday.TabIndex = 113
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(130, 345)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 114
        Me.Button1.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.Button1, "Click to save changes.")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(30, 345)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 115
        Me.Button2.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.Button2, "Click to cancel changes.")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 48)
        Me.Label1.TabIndex = 122
        Me.Label1.Text = "Shopping Item"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = False
        '
        'shopitem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(233, 375)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txshopitmname)
        Me.Controls.Add(Me.txshquantity)
        Me.Controls.Add(Me.cbostorename)
        Me.Controls.Add(Me.txshopprice)
        Me.Controls.Add(Me.cboshopcategory)
        Me.Controls.Add(Me.cbshitemfor)
        Me.Controls.Add(Me.txshopnotes)
        Me.Controls.Add(Me.dttoday)
        Me.Controls.Add(Me.chbought)
        Me.Controls.Add(Me.TotalCostTextBox)
        Me.Controls.Add(Me.lbshopid)
        Me.Controls.Add(Me.lbnotetotle)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "shopitem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Shopping Item"
        CType(Me.txshquantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbnotetotle As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents txshopitmname As System.Windows.Forms.TextBox
    Friend WithEvents txshquantity As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbostorename As System.Windows.Forms.ComboBox
    Friend WithEvents txshopprice As System.Windows.Forms.TextBox
    Friend WithEvents cboshopcategory As System.Windows.Forms.ComboBox
    Friend WithEvents cbshitemfor As System.Windows.Forms.ComboBox
    Friend WithEvents txshopnotes As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lbshopid As System.Windows.Forms.Label
    Friend WithEvents TotalCostTextBox As System.Windows.Forms.TextBox
    Friend WithEvents chbought As System.Windows.Forms.CheckBox
    Friend WithEvents dttoday As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
