<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WSV3_Color_Table_Builder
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
        Me.components = New System.ComponentModel.Container()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.Publish = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.B = New System.Windows.Forms.NumericUpDown()
        Me.A = New System.Windows.Forms.NumericUpDown()
        Me.G = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.R = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RGBA = New System.Windows.Forms.GroupBox()
        Me.RGBA_Cursor = New System.Windows.Forms.Button()
        Me.RGBA_preview = New System.Windows.Forms.Panel()
        Me.RGBA2 = New System.Windows.Forms.GroupBox()
        Me.RGBA2_Cursor = New System.Windows.Forms.Button()
        Me.RGBA2_preview = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.R2 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.G2 = New System.Windows.Forms.NumericUpDown()
        Me.A2 = New System.Windows.Forms.NumericUpDown()
        Me.B2 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Add = New System.Windows.Forms.Button()
        Me.RGBA_timer = New System.Windows.Forms.Timer(Me.components)
        Me.RGBA2_timer = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FileName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Value = New System.Windows.Forms.NumericUpDown()
        Me.Smoothing = New System.Windows.Forms.CheckBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ColorType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColorPreview = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.G, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RGBA.SuspendLayout()
        Me.RGBA2.SuspendLayout()
        CType(Me.R2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.G2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.A2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cancel
        '
        Me.Cancel.Location = New System.Drawing.Point(408, 416)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(88, 27)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'Publish
        '
        Me.Publish.Location = New System.Drawing.Point(315, 416)
        Me.Publish.Name = "Publish"
        Me.Publish.Size = New System.Drawing.Size(88, 27)
        Me.Publish.TabIndex = 4
        Me.Publish.Text = "Finish"
        Me.Publish.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(62, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Green:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(119, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Blue:"
        '
        'B
        '
        Me.B.Location = New System.Drawing.Point(122, 38)
        Me.B.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.B.Name = "B"
        Me.B.Size = New System.Drawing.Size(52, 23)
        Me.B.TabIndex = 11
        Me.B.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'A
        '
        Me.A.Location = New System.Drawing.Point(178, 38)
        Me.A.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.A.Name = "A"
        Me.A.Size = New System.Drawing.Size(52, 23)
        Me.A.TabIndex = 17
        Me.A.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'G
        '
        Me.G.Location = New System.Drawing.Point(65, 38)
        Me.G.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.G.Name = "G"
        Me.G.Size = New System.Drawing.Size(52, 23)
        Me.G.TabIndex = 10
        Me.G.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(176, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 16)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Alpha:"
        '
        'R
        '
        Me.R.Location = New System.Drawing.Point(8, 38)
        Me.R.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R.Name = "R"
        Me.R.Size = New System.Drawing.Size(52, 23)
        Me.R.TabIndex = 9
        Me.R.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Red:"
        '
        'RGBA
        '
        Me.RGBA.Controls.Add(Me.Button3)
        Me.RGBA.Controls.Add(Me.RGBA_Cursor)
        Me.RGBA.Controls.Add(Me.RGBA_preview)
        Me.RGBA.Controls.Add(Me.Label4)
        Me.RGBA.Controls.Add(Me.R)
        Me.RGBA.Controls.Add(Me.Label7)
        Me.RGBA.Controls.Add(Me.G)
        Me.RGBA.Controls.Add(Me.A)
        Me.RGBA.Controls.Add(Me.B)
        Me.RGBA.Controls.Add(Me.Label6)
        Me.RGBA.Controls.Add(Me.Label5)
        Me.RGBA.Location = New System.Drawing.Point(10, 51)
        Me.RGBA.Name = "RGBA"
        Me.RGBA.Size = New System.Drawing.Size(240, 122)
        Me.RGBA.TabIndex = 19
        Me.RGBA.TabStop = False
        Me.RGBA.Text = "RGBA"
        '
        'RGBA_Cursor
        '
        Me.RGBA_Cursor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGBA_Cursor.Location = New System.Drawing.Point(122, 68)
        Me.RGBA_Cursor.Name = "RGBA_Cursor"
        Me.RGBA_Cursor.Size = New System.Drawing.Size(108, 20)
        Me.RGBA_Cursor.TabIndex = 23
        Me.RGBA_Cursor.Text = "Get from Cursor"
        Me.RGBA_Cursor.UseVisualStyleBackColor = True
        '
        'RGBA_preview
        '
        Me.RGBA_preview.Location = New System.Drawing.Point(8, 67)
        Me.RGBA_preview.Name = "RGBA_preview"
        Me.RGBA_preview.Size = New System.Drawing.Size(108, 22)
        Me.RGBA_preview.TabIndex = 22
        '
        'RGBA2
        '
        Me.RGBA2.Controls.Add(Me.Button1)
        Me.RGBA2.Controls.Add(Me.RGBA2_Cursor)
        Me.RGBA2.Controls.Add(Me.RGBA2_preview)
        Me.RGBA2.Controls.Add(Me.Label8)
        Me.RGBA2.Controls.Add(Me.R2)
        Me.RGBA2.Controls.Add(Me.Label9)
        Me.RGBA2.Controls.Add(Me.G2)
        Me.RGBA2.Controls.Add(Me.A2)
        Me.RGBA2.Controls.Add(Me.B2)
        Me.RGBA2.Controls.Add(Me.Label10)
        Me.RGBA2.Controls.Add(Me.Label11)
        Me.RGBA2.Enabled = False
        Me.RGBA2.Location = New System.Drawing.Point(256, 51)
        Me.RGBA2.Name = "RGBA2"
        Me.RGBA2.Size = New System.Drawing.Size(240, 122)
        Me.RGBA2.TabIndex = 20
        Me.RGBA2.TabStop = False
        Me.RGBA2.Text = "RGBA2"
        '
        'RGBA2_Cursor
        '
        Me.RGBA2_Cursor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGBA2_Cursor.Location = New System.Drawing.Point(122, 68)
        Me.RGBA2_Cursor.Name = "RGBA2_Cursor"
        Me.RGBA2_Cursor.Size = New System.Drawing.Size(108, 20)
        Me.RGBA2_Cursor.TabIndex = 24
        Me.RGBA2_Cursor.Text = "Get from Cursor"
        Me.RGBA2_Cursor.UseVisualStyleBackColor = True
        '
        'RGBA2_preview
        '
        Me.RGBA2_preview.Location = New System.Drawing.Point(8, 67)
        Me.RGBA2_preview.Name = "RGBA2_preview"
        Me.RGBA2_preview.Size = New System.Drawing.Size(108, 22)
        Me.RGBA2_preview.TabIndex = 23
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Red:"
        '
        'R2
        '
        Me.R2.Location = New System.Drawing.Point(8, 38)
        Me.R2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R2.Name = "R2"
        Me.R2.Size = New System.Drawing.Size(52, 23)
        Me.R2.TabIndex = 9
        Me.R2.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(176, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 16)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Alpha:"
        '
        'G2
        '
        Me.G2.Location = New System.Drawing.Point(65, 38)
        Me.G2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(52, 23)
        Me.G2.TabIndex = 10
        Me.G2.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'A2
        '
        Me.A2.Location = New System.Drawing.Point(178, 38)
        Me.A2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.A2.Name = "A2"
        Me.A2.Size = New System.Drawing.Size(52, 23)
        Me.A2.TabIndex = 17
        Me.A2.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'B2
        '
        Me.B2.Location = New System.Drawing.Point(122, 38)
        Me.B2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(52, 23)
        Me.B2.TabIndex = 11
        Me.B2.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(119, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 16)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Blue:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(62, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 16)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Green:"
        '
        'Add
        '
        Me.Add.Location = New System.Drawing.Point(384, 179)
        Me.Add.Name = "Add"
        Me.Add.Size = New System.Drawing.Size(112, 27)
        Me.Add.TabIndex = 23
        Me.Add.Text = "Add Line"
        Me.Add.UseVisualStyleBackColor = True
        '
        'RGBA_timer
        '
        Me.RGBA_timer.Interval = 2000
        '
        'RGBA2_timer
        '
        Me.RGBA2_timer.Interval = 2000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 16)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Table Name:"
        '
        'FileName
        '
        Me.FileName.Location = New System.Drawing.Point(105, 22)
        Me.FileName.Name = "FileName"
        Me.FileName.Size = New System.Drawing.Size(146, 23)
        Me.FileName.TabIndex = 26
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(261, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 16)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Point Value:"
        '
        'Value
        '
        Me.Value.DecimalPlaces = 2
        Me.Value.Location = New System.Drawing.Point(389, 22)
        Me.Value.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Value.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.Value.Name = "Value"
        Me.Value.Size = New System.Drawing.Size(105, 23)
        Me.Value.TabIndex = 28
        '
        'Smoothing
        '
        Me.Smoothing.AutoSize = True
        Me.Smoothing.Location = New System.Drawing.Point(11, 179)
        Me.Smoothing.Name = "Smoothing"
        Me.Smoothing.Size = New System.Drawing.Size(133, 20)
        Me.Smoothing.TabIndex = 29
        Me.Smoothing.Text = "Check for Gradient"
        Me.Smoothing.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColorType, Me.ColorPreview})
        Me.DataGridView1.Location = New System.Drawing.Point(11, 211)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView1.Size = New System.Drawing.Size(485, 199)
        Me.DataGridView1.TabIndex = 32
        '
        'ColorType
        '
        Me.ColorType.FillWeight = 350.0!
        Me.ColorType.HeaderText = "Color String"
        Me.ColorType.Name = "ColorType"
        Me.ColorType.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColorType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColorType.Width = 350
        '
        'ColorPreview
        '
        Me.ColorPreview.HeaderText = "Table Preview"
        Me.ColorPreview.Name = "ColorPreview"
        Me.ColorPreview.ReadOnly = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(122, 94)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(108, 25)
        Me.Button3.TabIndex = 26
        Me.Button3.Text = "Color Picker"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(122, 91)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 25)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "Color Picker"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'WSV3_Color_Table_Builder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 455)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Smoothing)
        Me.Controls.Add(Me.Value)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.FileName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Add)
        Me.Controls.Add(Me.RGBA2)
        Me.Controls.Add(Me.RGBA)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Publish)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "WSV3_Color_Table_Builder"
        Me.ShowIcon = False
        Me.Text = "WSV3 Color Table Builder"
        CType(Me.B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.G, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RGBA.ResumeLayout(False)
        Me.RGBA.PerformLayout()
        Me.RGBA2.ResumeLayout(False)
        Me.RGBA2.PerformLayout()
        CType(Me.R2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.G2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Cancel As Button
    Friend WithEvents Publish As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents B As NumericUpDown
    Friend WithEvents A As NumericUpDown
    Friend WithEvents G As NumericUpDown
    Friend WithEvents Label7 As Label
    Friend WithEvents R As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents RGBA As GroupBox
    Friend WithEvents RGBA2 As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents R2 As NumericUpDown
    Friend WithEvents Label9 As Label
    Friend WithEvents G2 As NumericUpDown
    Friend WithEvents A2 As NumericUpDown
    Friend WithEvents B2 As NumericUpDown
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents RGBA_preview As Panel
    Friend WithEvents RGBA2_preview As Panel
    Friend WithEvents Add As Button
    Friend WithEvents RGBA_Cursor As Button
    Friend WithEvents RGBA2_Cursor As Button
    Friend WithEvents RGBA_timer As Timer
    Friend WithEvents RGBA2_timer As Timer
    Friend WithEvents Label1 As Label
    Friend WithEvents FileName As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Value As NumericUpDown
    Friend WithEvents Smoothing As CheckBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents ColorType As DataGridViewTextBoxColumn
    Friend WithEvents ColorPreview As DataGridViewTextBoxColumn
    Friend WithEvents Button3 As Button
    Friend WithEvents Button1 As Button
End Class
