<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_Window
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
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.btnladger = New System.Windows.Forms.Button
        Me.btneditsheet = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbparty = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpfrom = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpto = New System.Windows.Forms.DateTimePicker
        Me.btnledgerreport = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkparty = New System.Windows.Forms.CheckedListBox
        Me.btnclosing = New System.Windows.Forms.Button
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.FlowLayoutPanel1.Controls.Add(Me.btnladger)
        Me.FlowLayoutPanel1.Controls.Add(Me.btneditsheet)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(384, 29)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'btnladger
        '
        Me.btnladger.BackColor = System.Drawing.Color.White
        Me.btnladger.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnladger.Location = New System.Drawing.Point(3, 3)
        Me.btnladger.Name = "btnladger"
        Me.btnladger.Size = New System.Drawing.Size(75, 23)
        Me.btnladger.TabIndex = 0
        Me.btnladger.Text = "Ledger"
        Me.btnladger.UseVisualStyleBackColor = False
        '
        'btneditsheet
        '
        Me.btneditsheet.BackColor = System.Drawing.Color.White
        Me.btneditsheet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btneditsheet.Location = New System.Drawing.Point(84, 3)
        Me.btneditsheet.Name = "btneditsheet"
        Me.btneditsheet.Size = New System.Drawing.Size(75, 23)
        Me.btneditsheet.TabIndex = 1
        Me.btneditsheet.Text = "Edit Sheet"
        Me.btneditsheet.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbparty)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpfrom)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.dtpto)
        Me.GroupBox1.Controls.Add(Me.btnledgerreport)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ledger report"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Party"
        '
        'cmbparty
        '
        Me.cmbparty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbparty.FormattingEnabled = True
        Me.cmbparty.Location = New System.Drawing.Point(50, 19)
        Me.cmbparty.Name = "cmbparty"
        Me.cmbparty.Size = New System.Drawing.Size(300, 21)
        Me.cmbparty.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "From"
        '
        'dtpfrom
        '
        Me.dtpfrom.CustomFormat = "dd/MMM/yyyy"
        Me.dtpfrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpfrom.Location = New System.Drawing.Point(50, 48)
        Me.dtpfrom.Name = "dtpfrom"
        Me.dtpfrom.Size = New System.Drawing.Size(120, 20)
        Me.dtpfrom.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(186, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "To"
        '
        'dtpto
        '
        Me.dtpto.CustomFormat = "dd/MMM/yyyy"
        Me.dtpto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpto.Location = New System.Drawing.Point(230, 48)
        Me.dtpto.Name = "dtpto"
        Me.dtpto.Size = New System.Drawing.Size(120, 20)
        Me.dtpto.TabIndex = 5
        '
        'btnledgerreport
        '
        Me.btnledgerreport.BackColor = System.Drawing.Color.White
        Me.btnledgerreport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnledgerreport.Location = New System.Drawing.Point(250, 80)
        Me.btnledgerreport.Name = "btnledgerreport"
        Me.btnledgerreport.Size = New System.Drawing.Size(100, 23)
        Me.btnledgerreport.TabIndex = 6
        Me.btnledgerreport.Text = "Ledger Report"
        Me.btnledgerreport.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkparty)
        Me.GroupBox2.Controls.Add(Me.btnclosing)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 156)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 150)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Closing balance (tick a party for its full ledger)"
        '
        'chkparty
        '
        Me.chkparty.CheckOnClick = True
        Me.chkparty.FormattingEnabled = True
        Me.chkparty.Location = New System.Drawing.Point(9, 19)
        Me.chkparty.Name = "chkparty"
        Me.chkparty.Size = New System.Drawing.Size(341, 94)
        Me.chkparty.TabIndex = 0
        '
        'btnclosing
        '
        Me.btnclosing.BackColor = System.Drawing.Color.White
        Me.btnclosing.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnclosing.Location = New System.Drawing.Point(250, 119)
        Me.btnclosing.Name = "btnclosing"
        Me.btnclosing.Size = New System.Drawing.Size(100, 23)
        Me.btnclosing.TabIndex = 1
        Me.btnclosing.Text = "Closing Balance"
        Me.btnclosing.UseVisualStyleBackColor = False
        '
        'Main_Window
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(384, 318)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "Main_Window"
        Me.Text = "Ladger Work"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnladger As System.Windows.Forms.Button
    Friend WithEvents btneditsheet As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbparty As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpfrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpto As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnledgerreport As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkparty As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnclosing As System.Windows.Forms.Button
End Class
