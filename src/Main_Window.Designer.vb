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
        Me.FlowLayoutPanel1.SuspendLayout()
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
        'Main_Window
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(384, 261)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "Main_Window"
        Me.Text = "Ladger Work"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnladger As System.Windows.Forms.Button
    Friend WithEvents btneditsheet As System.Windows.Forms.Button
End Class
