<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtNumber = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbComport = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Amount = New System.Windows.Forms.RadioButton
        Me.price = New System.Windows.Forms.RadioButton
        Me.Charge = New System.Windows.Forms.RadioButton
        Me.Change = New System.Windows.Forms.RadioButton
        Me.None = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(337, 36)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 64)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "ส่งข้อมูล"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtNumber
        '
        Me.txtNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumber.Location = New System.Drawing.Point(88, 80)
        Me.txtNumber.MaxLength = 8
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(221, 20)
        Me.txtNumber.TabIndex = 1
        Me.txtNumber.Text = "1000"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "DISPLAY : "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "PORT : "
        '
        'cbComport
        '
        Me.cbComport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbComport.FormattingEnabled = True
        Me.cbComport.Location = New System.Drawing.Point(88, 36)
        Me.cbComport.Name = "cbComport"
        Me.cbComport.Size = New System.Drawing.Size(221, 21)
        Me.cbComport.TabIndex = 8
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.None)
        Me.GroupBox1.Controls.Add(Me.Change)
        Me.GroupBox1.Controls.Add(Me.Charge)
        Me.GroupBox1.Controls.Add(Me.Amount)
        Me.GroupBox1.Controls.Add(Me.price)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 118)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(388, 99)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Option"
        '
        'Amount
        '
        Me.Amount.AutoSize = True
        Me.Amount.Location = New System.Drawing.Point(147, 40)
        Me.Amount.Name = "Amount"
        Me.Amount.Size = New System.Drawing.Size(61, 17)
        Me.Amount.TabIndex = 1
        Me.Amount.Text = "Amount"
        Me.Amount.UseVisualStyleBackColor = True
        '
        'price
        '
        Me.price.AutoSize = True
        Me.price.Location = New System.Drawing.Point(76, 40)
        Me.price.Name = "price"
        Me.price.Size = New System.Drawing.Size(49, 17)
        Me.price.TabIndex = 0
        Me.price.Text = "Price"
        Me.price.UseVisualStyleBackColor = True
        '
        'Charge
        '
        Me.Charge.AutoSize = True
        Me.Charge.Location = New System.Drawing.Point(236, 40)
        Me.Charge.Name = "Charge"
        Me.Charge.Size = New System.Drawing.Size(59, 17)
        Me.Charge.TabIndex = 2
        Me.Charge.Text = "Charge"
        Me.Charge.UseVisualStyleBackColor = True
        '
        'Change
        '
        Me.Change.AutoSize = True
        Me.Change.Location = New System.Drawing.Point(313, 40)
        Me.Change.Name = "Change"
        Me.Change.Size = New System.Drawing.Size(62, 17)
        Me.Change.TabIndex = 3
        Me.Change.Text = "Change"
        Me.Change.UseVisualStyleBackColor = True
        '
        'None
        '
        Me.None.AutoSize = True
        Me.None.Checked = True
        Me.None.Location = New System.Drawing.Point(19, 40)
        Me.None.Name = "None"
        Me.None.Size = New System.Drawing.Size(51, 17)
        Me.None.TabIndex = 4
        Me.None.TabStop = True
        Me.None.Text = "None"
        Me.None.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 238)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cbComport)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNumber)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frmMain"
        Me.Text = "www.pricedisplay.example [ จอแสดงราคา : LED8N ]"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbComport As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Amount As System.Windows.Forms.RadioButton
    Friend WithEvents price As System.Windows.Forms.RadioButton
    Friend WithEvents Change As System.Windows.Forms.RadioButton
    Friend WithEvents Charge As System.Windows.Forms.RadioButton
    Friend WithEvents None As System.Windows.Forms.RadioButton

End Class
