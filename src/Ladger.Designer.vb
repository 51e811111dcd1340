<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ladger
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
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
    Me.tblmain = New System.Windows.Forms.TableLayoutPanel
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.GroupBox2 = New System.Windows.Forms.GroupBox
    Me.rdr = New System.Windows.Forms.RadioButton
    Me.rdb = New System.Windows.Forms.RadioButton
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.rdcredit = New System.Windows.Forms.RadioButton
    Me.rddebit = New System.Windows.Forms.RadioButton
    Me.Label6 = New System.Windows.Forms.Label
    Me.txtamount = New System.Windows.Forms.TextBox
    Me.Label5 = New System.Windows.Forms.Label
    Me.txtnarration = New System.Windows.Forms.TextBox
    Me.Label3 = New System.Windows.Forms.Label
    Me.txtdate = New System.Windows.Forms.DateTimePicker
    Me.Label2 = New System.Windows.Forms.Label
    Me.cmbparty = New System.Windows.Forms.ComboBox
    Me.Label1 = New System.Windows.Forms.Label
    Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
    Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
    Me.dgridladger = New System.Windows.Forms.DataGridView
    Me.Party = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.pdate = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Narration = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.damount = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.camount = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Panel3 = New System.Windows.Forms.Panel
    Me.lblcredittotal = New System.Windows.Forms.Label
    Me.lbltotaldebit = New System.Windows.Forms.Label
    Me.Label9 = New System.Windows.Forms.Label
    Me.Label8 = New System.Windows.Forms.Label
    Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
    Me.dgridfilldetail = New System.Windows.Forms.DataGridView
    Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.bal = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Panel4 = New System.Windows.Forms.Panel
    Me.lbltotalclosing = New System.Windows.Forms.Label
    Me.Label15 = New System.Windows.Forms.Label
    Me.lbltotalcreditdetail = New System.Windows.Forms.Label
    Me.lbltotaldebitdetail = New System.Windows.Forms.Label
    Me.Label12 = New System.Windows.Forms.Label
    Me.Label13 = New System.Windows.Forms.Label
    Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
    Me.btnclose = New System.Windows.Forms.Button
    Me.btnadd = New System.Windows.Forms.Button
    Me.Panel2 = New System.Windows.Forms.Panel
    Me.Label7 = New System.Windows.Forms.Label
    Me.ComboBox2 = New System.Windows.Forms.ComboBox
    Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
    Me.Label4 = New System.Windows.Forms.Label
    Me.TableLayoutPanel1.SuspendLayout()
    Me.tblmain.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.SplitContainer1.Panel1.SuspendLayout()
    Me.SplitContainer1.Panel2.SuspendLayout()
    Me.SplitContainer1.SuspendLayout()
    Me.TableLayoutPanel2.SuspendLayout()
    CType(Me.dgridladger, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel3.SuspendLayout()
    Me.TableLayoutPanel3.SuspendLayout()
    CType(Me.dgridfilldetail, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel4.SuspendLayout()
    Me.FlowLayoutPanel1.SuspendLayout()
    Me.Panel2.SuspendLayout()
    Me.SuspendLayout()
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.ColumnCount = 1
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.tblmain, 0, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 0, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 0)
    Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 3
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(1106, 473)
    Me.TableLayoutPanel1.TabIndex = 0
    '
    'tblmain
    '
    Me.tblmain.ColumnCount = 1
    Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.tblmain.Controls.Add(Me.Panel1, 0, 0)
    Me.tblmain.Controls.Add(Me.SplitContainer1, 0, 1)
    Me.tblmain.Dock = System.Windows.Forms.DockStyle.Fill
    Me.tblmain.Location = New System.Drawing.Point(0, 40)
    Me.tblmain.Margin = New System.Windows.Forms.Padding(0)
    Me.tblmain.Name = "tblmain"
    Me.tblmain.RowCount = 2
    Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.tblmain.Size = New System.Drawing.Size(1106, 404)
    Me.tblmain.TabIndex = 0
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.GroupBox2)
    Me.Panel1.Controls.Add(Me.GroupBox1)
    Me.Panel1.Controls.Add(Me.Label6)
    Me.Panel1.Controls.Add(Me.txtamount)
    Me.Panel1.Controls.Add(Me.Label5)
    Me.Panel1.Controls.Add(Me.txtnarration)
    Me.Panel1.Controls.Add(Me.Label3)
    Me.Panel1.Controls.Add(Me.txtdate)
    Me.Panel1.Controls.Add(Me.Label2)
    Me.Panel1.Controls.Add(Me.cmbparty)
    Me.Panel1.Controls.Add(Me.Label1)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel1.Location = New System.Drawing.Point(3, 3)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(1100, 72)
    Me.Panel1.TabIndex = 0
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.rdr)
    Me.GroupBox2.Controls.Add(Me.rdb)
    Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox2.Location = New System.Drawing.Point(420, 19)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(169, 44)
    Me.GroupBox2.TabIndex = 2
    Me.GroupBox2.TabStop = False
    '
    'rdr
    '
    Me.rdr.AutoSize = True
    Me.rdr.Location = New System.Drawing.Point(81, 15)
    Me.rdr.Name = "rdr"
    Me.rdr.Size = New System.Drawing.Size(82, 24)
    Me.rdr.TabIndex = 1
    Me.rdr.TabStop = True
    Me.rdr.Text = "Receipt"
    Me.rdr.UseVisualStyleBackColor = True
    '
    'rdb
    '
    Me.rdb.AutoSize = True
    Me.rdb.Location = New System.Drawing.Point(6, 15)
    Me.rdb.Name = "rdb"
    Me.rdb.Size = New System.Drawing.Size(75, 24)
    Me.rdb.TabIndex = 0
    Me.rdb.TabStop = True
    Me.rdb.Text = "Bill No."
    Me.rdb.UseVisualStyleBackColor = True
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.rdcredit)
    Me.GroupBox1.Controls.Add(Me.rddebit)
    Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox1.Location = New System.Drawing.Point(745, 19)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(145, 44)
    Me.GroupBox1.TabIndex = 4
    Me.GroupBox1.TabStop = False
    '
    'rdcredit
    '
    Me.rdcredit.AutoSize = True
    Me.rdcredit.Location = New System.Drawing.Point(75, 15)
    Me.rdcredit.Name = "rdcredit"
    Me.rdcredit.Size = New System.Drawing.Size(69, 24)
    Me.rdcredit.TabIndex = 1
    Me.rdcredit.TabStop = True
    Me.rdcredit.Text = "Credit"
    Me.rdcredit.UseVisualStyleBackColor = True
    '
    'rddebit
    '
    Me.rddebit.AutoSize = True
    Me.rddebit.Location = New System.Drawing.Point(6, 15)
    Me.rddebit.Name = "rddebit"
    Me.rddebit.Size = New System.Drawing.Size(65, 24)
    Me.rddebit.TabIndex = 0
    Me.rddebit.TabStop = True
    Me.rddebit.Text = "Debit"
    Me.rddebit.UseVisualStyleBackColor = True
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Location = New System.Drawing.Point(742, 9)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(31, 13)
    Me.Label6.TabIndex = 8
    Me.Label6.Text = "Type"
    '
    'txtamount
    '
    Me.txtamount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtamount.Location = New System.Drawing.Point(909, 31)
    Me.txtamount.MaxLength = 25
    Me.txtamount.Name = "txtamount"
    Me.txtamount.Size = New System.Drawing.Size(99, 26)
    Me.txtamount.TabIndex = 5
    Me.txtamount.Text = "0.00"
    Me.txtamount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(906, 9)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(43, 13)
    Me.Label5.TabIndex = 6
    Me.Label5.Text = "Amount"
    '
    'txtnarration
    '
    Me.txtnarration.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtnarration.Location = New System.Drawing.Point(595, 31)
    Me.txtnarration.MaxLength = 200
    Me.txtnarration.Name = "txtnarration"
    Me.txtnarration.Size = New System.Drawing.Size(143, 26)
    Me.txtnarration.TabIndex = 3
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(417, 9)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(50, 13)
    Me.Label3.TabIndex = 4
    Me.Label3.Text = "Narration"
    '
    'txtdate
    '
    Me.txtdate.CustomFormat = "dd/MMM/yyyy"
    Me.txtdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.txtdate.Location = New System.Drawing.Point(273, 31)
    Me.txtdate.Name = "txtdate"
    Me.txtdate.Size = New System.Drawing.Size(141, 26)
    Me.txtdate.TabIndex = 1
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(270, 9)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(30, 13)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "Date"
    '
    'cmbparty
    '
    Me.cmbparty.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
    Me.cmbparty.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    Me.cmbparty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbparty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmbparty.FormattingEnabled = True
    Me.cmbparty.Location = New System.Drawing.Point(12, 31)
    Me.cmbparty.Name = "cmbparty"
    Me.cmbparty.Size = New System.Drawing.Size(255, 24)
    Me.cmbparty.Sorted = True
    Me.cmbparty.TabIndex = 0
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(9, 9)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(31, 13)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Party"
    '
    'SplitContainer1
    '
    Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.SplitContainer1.Location = New System.Drawing.Point(0, 78)
    Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(0)
    Me.SplitContainer1.Name = "SplitContainer1"
    '
    'SplitContainer1.Panel1
    '
    Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel2)
    '
    'SplitContainer1.Panel2
    '
    Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel3)
    Me.SplitContainer1.Size = New System.Drawing.Size(1106, 326)
    Me.SplitContainer1.SplitterDistance = 664
    Me.SplitContainer1.TabIndex = 1
    '
    'TableLayoutPanel2
    '
    Me.TableLayoutPanel2.ColumnCount = 1
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel2.Controls.Add(Me.dgridladger, 0, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.Panel3, 0, 1)
    Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
    Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
    Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
    Me.TableLayoutPanel2.RowCount = 2
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
    Me.TableLayoutPanel2.Size = New System.Drawing.Size(664, 326)
    Me.TableLayoutPanel2.TabIndex = 0
    '
    'dgridladger
    '
    Me.dgridladger.AllowUserToAddRows = False
    Me.dgridladger.BackgroundColor = System.Drawing.Color.White
    Me.dgridladger.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgridladger.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Party, Me.pdate, Me.Narration, Me.damount, Me.camount})
    Me.dgridladger.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgridladger.Location = New System.Drawing.Point(3, 3)
    Me.dgridladger.Name = "dgridladger"
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(102, Byte), Integer))
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.dgridladger.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(102, Byte), Integer))
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
    Me.dgridladger.RowsDefaultCellStyle = DataGridViewCellStyle2
    Me.dgridladger.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgridladger.Size = New System.Drawing.Size(658, 267)
    Me.dgridladger.TabIndex = 1
    '
    'Party
    '
    Me.Party.HeaderText = "Party"
    Me.Party.Name = "Party"
    Me.Party.ReadOnly = True
    Me.Party.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'pdate
    '
    Me.pdate.HeaderText = "Date"
    Me.pdate.Name = "pdate"
    Me.pdate.ReadOnly = True
    Me.pdate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Narration
    '
    Me.Narration.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    Me.Narration.HeaderText = "Narration"
    Me.Narration.Name = "Narration"
    Me.Narration.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'damount
    '
    Me.damount.HeaderText = "Debit"
    Me.damount.Name = "damount"
    Me.damount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'camount
    '
    Me.camount.HeaderText = "Credit"
    Me.camount.Name = "camount"
    Me.camount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Panel3
    '
    Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(102, Byte), Integer))
    Me.Panel3.Controls.Add(Me.lblcredittotal)
    Me.Panel3.Controls.Add(Me.lbltotaldebit)
    Me.Panel3.Controls.Add(Me.Label9)
    Me.Panel3.Controls.Add(Me.Label8)
    Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel3.Location = New System.Drawing.Point(0, 273)
    Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Size = New System.Drawing.Size(664, 53)
    Me.Panel3.TabIndex = 2
    '
    'lblcredittotal
    '
    Me.lblcredittotal.AutoSize = True
    Me.lblcredittotal.Location = New System.Drawing.Point(88, 30)
    Me.lblcredittotal.Name = "lblcredittotal"
    Me.lblcredittotal.Size = New System.Drawing.Size(13, 13)
    Me.lblcredittotal.TabIndex = 3
    Me.lblcredittotal.Text = "0"
    '
    'lbltotaldebit
    '
    Me.lbltotaldebit.AutoSize = True
    Me.lbltotaldebit.Location = New System.Drawing.Point(88, 8)
    Me.lbltotaldebit.Name = "lbltotaldebit"
    Me.lbltotaldebit.Size = New System.Drawing.Size(13, 13)
    Me.lbltotaldebit.TabIndex = 2
    Me.lbltotaldebit.Text = "0"
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label9.Location = New System.Drawing.Point(12, 30)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(73, 13)
    Me.Label9.TabIndex = 1
    Me.Label9.Text = "Total Credit"
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label8.Location = New System.Drawing.Point(12, 8)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(70, 13)
    Me.Label8.TabIndex = 0
    Me.Label8.Text = "Total Debit"
    '
    'TableLayoutPanel3
    '
    Me.TableLayoutPanel3.ColumnCount = 1
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel3.Controls.Add(Me.dgridfilldetail, 0, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.Panel4, 0, 1)
    Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
    Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
    Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
    Me.TableLayoutPanel3.RowCount = 2
    Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
    Me.TableLayoutPanel3.Size = New System.Drawing.Size(438, 326)
    Me.TableLayoutPanel3.TabIndex = 1
    '
    'dgridfilldetail
    '
    Me.dgridfilldetail.AllowUserToAddRows = False
    Me.dgridfilldetail.BackgroundColor = System.Drawing.Color.White
    Me.dgridfilldetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgridfilldetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.bal})
    Me.dgridfilldetail.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgridfilldetail.Location = New System.Drawing.Point(3, 3)
    Me.dgridfilldetail.Name = "dgridfilldetail"
    Me.dgridfilldetail.ReadOnly = True
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(102, Byte), Integer))
    DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.dgridfilldetail.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
    DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(102, Byte), Integer))
    DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
    Me.dgridfilldetail.RowsDefaultCellStyle = DataGridViewCellStyle4
    Me.dgridfilldetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgridfilldetail.Size = New System.Drawing.Size(432, 267)
    Me.dgridfilldetail.TabIndex = 1
    '
    'DataGridViewTextBoxColumn2
    '
    Me.DataGridViewTextBoxColumn2.HeaderText = "Date"
    Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
    Me.DataGridViewTextBoxColumn2.ReadOnly = True
    Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'DataGridViewTextBoxColumn3
    '
    Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    Me.DataGridViewTextBoxColumn3.HeaderText = "Narration"
    Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
    Me.DataGridViewTextBoxColumn3.ReadOnly = True
    Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'DataGridViewTextBoxColumn4
    '
    Me.DataGridViewTextBoxColumn4.HeaderText = "Debit"
    Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
    Me.DataGridViewTextBoxColumn4.ReadOnly = True
    Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'DataGridViewTextBoxColumn5
    '
    Me.DataGridViewTextBoxColumn5.HeaderText = "Credit"
    Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
    Me.DataGridViewTextBoxColumn5.ReadOnly = True
    Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'bal
    '
    Me.bal.HeaderText = "Balance"
    Me.bal.Name = "bal"
    Me.bal.ReadOnly = True
    '
    'Panel4
    '
    Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(102, Byte), Integer))
    Me.Panel4.Controls.Add(Me.lbltotalclosing)
    Me.Panel4.Controls.Add(Me.Label15)
    Me.Panel4.Controls.Add(Me.lbltotalcreditdetail)
    Me.Panel4.Controls.Add(Me.lbltotaldebitdetail)
    Me.Panel4.Controls.Add(Me.Label12)
    Me.Panel4.Controls.Add(Me.Label13)
    Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel4.Location = New System.Drawing.Point(0, 273)
    Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
    Me.Panel4.Name = "Panel4"
    Me.Panel4.Size = New System.Drawing.Size(438, 53)
    Me.Panel4.TabIndex = 2
    '
    'lbltotalclosing
    '
    Me.lbltotalclosing.AutoSize = True
    Me.lbltotalclosing.Location = New System.Drawing.Point(292, 8)
    Me.lbltotalclosing.Name = "lbltotalclosing"
    Me.lbltotalclosing.Size = New System.Drawing.Size(13, 13)
    Me.lbltotalclosing.TabIndex = 5
    Me.lbltotalclosing.Text = "0"
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label15.Location = New System.Drawing.Point(188, 8)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(98, 13)
    Me.Label15.TabIndex = 4
    Me.Label15.Text = "Closing Balance"
    '
    'lbltotalcreditdetail
    '
    Me.lbltotalcreditdetail.AutoSize = True
    Me.lbltotalcreditdetail.Location = New System.Drawing.Point(95, 30)
    Me.lbltotalcreditdetail.Name = "lbltotalcreditdetail"
    Me.lbltotalcreditdetail.Size = New System.Drawing.Size(13, 13)
    Me.lbltotalcreditdetail.TabIndex = 3
    Me.lbltotalcreditdetail.Text = "0"
    '
    'lbltotaldebitdetail
    '
    Me.lbltotaldebitdetail.AutoSize = True
    Me.lbltotaldebitdetail.Location = New System.Drawing.Point(95, 8)
    Me.lbltotaldebitdetail.Name = "lbltotaldebitdetail"
    Me.lbltotaldebitdetail.Size = New System.Drawing.Size(13, 13)
    Me.lbltotaldebitdetail.TabIndex = 2
    Me.lbltotaldebitdetail.Text = "0"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label12.Location = New System.Drawing.Point(19, 30)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(73, 13)
    Me.Label12.TabIndex = 1
    Me.Label12.Text = "Total Credit"
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label13.Location = New System.Drawing.Point(19, 8)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(70, 13)
    Me.Label13.TabIndex = 0
    Me.Label13.Text = "Total Debit"
    '
    'FlowLayoutPanel1
    '
    Me.FlowLayoutPanel1.AutoSize = True
    Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(102, Byte), Integer))
    Me.FlowLayoutPanel1.Controls.Add(Me.btnclose)
    Me.FlowLayoutPanel1.Controls.Add(Me.btnadd)
    Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
    Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 444)
    Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
    Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
    Me.FlowLayoutPanel1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1106, 29)
    Me.FlowLayoutPanel1.TabIndex = 2
    '
    'btnclose
    '
    Me.btnclose.BackColor = System.Drawing.Color.White
    Me.btnclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnclose.Location = New System.Drawing.Point(1028, 3)
    Me.btnclose.Name = "btnclose"
    Me.btnclose.Size = New System.Drawing.Size(75, 23)
    Me.btnclose.TabIndex = 1
    Me.btnclose.Text = "Close"
    Me.btnclose.UseVisualStyleBackColor = False
    '
    'btnadd
    '
    Me.btnadd.BackColor = System.Drawing.Color.White
    Me.btnadd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnadd.Location = New System.Drawing.Point(947, 3)
    Me.btnadd.Name = "btnadd"
    Me.btnadd.Size = New System.Drawing.Size(75, 23)
    Me.btnadd.TabIndex = 2
    Me.btnadd.Text = "Add"
    Me.btnadd.UseVisualStyleBackColor = False
    '
    'Panel2
    '
    Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(102, Byte), Integer))
    Me.Panel2.Controls.Add(Me.Label7)
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel2.Location = New System.Drawing.Point(0, 0)
    Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(1106, 40)
    Me.Panel2.TabIndex = 3
    '
    'Label7
    '
    Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
    Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.Location = New System.Drawing.Point(1006, 0)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(100, 40)
    Me.Label7.TabIndex = 0
    Me.Label7.Text = "Ledger"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'ComboBox2
    '
    Me.ComboBox2.FormattingEnabled = True
    Me.ComboBox2.Location = New System.Drawing.Point(75, 3)
    Me.ComboBox2.Name = "ComboBox2"
    Me.ComboBox2.Size = New System.Drawing.Size(156, 21)
    Me.ComboBox2.TabIndex = 1
    '
    'DateTimePicker2
    '
    Me.DateTimePicker2.Location = New System.Drawing.Point(0, 0)
    Me.DateTimePicker2.Name = "DateTimePicker2"
    Me.DateTimePicker2.Size = New System.Drawing.Size(200, 20)
    Me.DateTimePicker2.TabIndex = 0
    '
    'Label4
    '
    Me.Label4.Location = New System.Drawing.Point(0, 0)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(100, 23)
    Me.Label4.TabIndex = 0
    '
    'Ladger
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(1106, 473)
    Me.Controls.Add(Me.TableLayoutPanel1)
    Me.Name = "Ladger"
    Me.ShowIcon = False
    Me.Text = "Ladger"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.TableLayoutPanel1.PerformLayout()
    Me.tblmain.ResumeLayout(False)
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.SplitContainer1.Panel1.ResumeLayout(False)
    Me.SplitContainer1.Panel2.ResumeLayout(False)
    Me.SplitContainer1.ResumeLayout(False)
    Me.TableLayoutPanel2.ResumeLayout(False)
    CType(Me.dgridladger, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel3.ResumeLayout(False)
    Me.Panel3.PerformLayout()
    Me.TableLayoutPanel3.ResumeLayout(False)
    CType(Me.dgridfilldetail, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel4.ResumeLayout(False)
    Me.Panel4.PerformLayout()
    Me.FlowLayoutPanel1.ResumeLayout(False)
    Me.Panel2.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents tblmain As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
  Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents rdcredit As System.Windows.Forms.RadioButton
  Friend WithEvents rddebit As System.Windows.Forms.RadioButton
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents txtamount As System.Windows.Forms.TextBox
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents txtnarration As System.Windows.Forms.TextBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents txtdate As System.Windows.Forms.DateTimePicker
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents cmbparty As System.Windows.Forms.ComboBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
  Friend WithEvents btnclose As System.Windows.Forms.Button
  Friend WithEvents btnadd As System.Windows.Forms.Button
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents dgridladger As System.Windows.Forms.DataGridView
  Friend WithEvents Party As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents pdate As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Narration As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents damount As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents camount As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
  Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents Panel3 As System.Windows.Forms.Panel
  Friend WithEvents lbltotaldebit As System.Windows.Forms.Label
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents lblcredittotal As System.Windows.Forms.Label
  Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents dgridfilldetail As System.Windows.Forms.DataGridView
  Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents bal As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Panel4 As System.Windows.Forms.Panel
  Friend WithEvents lbltotaldebitdetail As System.Windows.Forms.Label
  Friend WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents lbltotalclosing As System.Windows.Forms.Label
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents lbltotalcreditdetail As System.Windows.Forms.Label
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdr As System.Windows.Forms.RadioButton
    Friend WithEvents rdb As System.Windows.Forms.RadioButton
End Class
