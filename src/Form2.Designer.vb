<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.Button2 = New System.Windows.Forms.Button()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Button3 = New System.Windows.Forms.Button()
		Me.ListBox1 = New System.Windows.Forms.ListBox()
		Me.Button4 = New System.Windows.Forms.Button()
		Me.Button5 = New System.Windows.Forms.Button()
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
		Me.OpenFileDialog3 = New System.Windows.Forms.OpenFileDialog()
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(12, 9)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(190, 24)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Choose your kernel"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(12, 45)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(446, 39)
		Me.Label2.TabIndex = 1
		Me.Label2.Text = "Open a CWM flashable zip that holds the kernel and its modules," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
			"or choose a zImage and add its kernel module(s) (.ko files)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
			"Then click Next."
		'
		'Button1
		'
		Me.Button1.Location = New System.Drawing.Point(12, 100)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(97, 23)
		Me.Button1.TabIndex = 2
		Me.Button1.Text = "Open CWM zip"
		Me.Button1.UseVisualStyleBackColor = True
		'
		'Button2
		'
		Me.Button2.Location = New System.Drawing.Point(12, 129)
		Me.Button2.Name = "Button2"
		Me.Button2.Size = New System.Drawing.Size(97, 23)
		Me.Button2.TabIndex = 3
		Me.Button2.Text = "Choose zImage"
		Me.Button2.UseVisualStyleBackColor = True
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(115, 115)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(0, 13)
		Me.Label3.TabIndex = 4
		'
		'Button3
		'
		Me.Button3.Location = New System.Drawing.Point(12, 168)
		Me.Button3.Name = "Button3"
		Me.Button3.Size = New System.Drawing.Size(97, 23)
		Me.Button3.TabIndex = 5
		Me.Button3.Text = "Add module(s)"
		Me.Button3.UseVisualStyleBackColor = True
		'
		'ListBox1
		'
		Me.ListBox1.FormattingEnabled = True
		Me.ListBox1.HorizontalScrollbar = True
		Me.ListBox1.Location = New System.Drawing.Point(115, 168)
		Me.ListBox1.Name = "ListBox1"
		Me.ListBox1.Size = New System.Drawing.Size(355, 108)
		Me.ListBox1.TabIndex = 6
		'
		'Button4
		'
		Me.Button4.Enabled = False
		Me.Button4.Location = New System.Drawing.Point(314, 290)
		Me.Button4.Name = "Button4"
		Me.Button4.Size = New System.Drawing.Size(75, 23)
		Me.Button4.TabIndex = 7
		Me.Button4.Text = "Next"
		Me.Button4.UseVisualStyleBackColor = True
		'
		'Button5
		'
		Me.Button5.Location = New System.Drawing.Point(395, 290)
		Me.Button5.Name = "Button5"
		Me.Button5.Size = New System.Drawing.Size(75, 23)
		Me.Button5.TabIndex = 8
		Me.Button5.Text = "Cancel"
		Me.Button5.UseVisualStyleBackColor = True
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "zImage"
		Me.OpenFileDialog1.Title = "Choose a zImage"
		'
		'OpenFileDialog2
		'
		Me.OpenFileDialog2.Filter = "CWM flashable zip (*.zip)|*.zip"
		Me.OpenFileDialog2.Title = "Open a CWM flashable zip"
		'
		'OpenFileDialog3
		'
		Me.OpenFileDialog3.Filter = "Kernel modules (*.ko)|*.ko"
		Me.OpenFileDialog3.Multiselect = True
		Me.OpenFileDialog3.Title = "Add kernel module(s)"
		'
		'Form2
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(482, 325)
		Me.Controls.Add(Me.Button5)
		Me.Controls.Add(Me.Button4)
		Me.Controls.Add(Me.ListBox1)
		Me.Controls.Add(Me.Button3)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Button2)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Name = "Form2"
		Me.Text = "Kernel Update Utility"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents Button2 As System.Windows.Forms.Button
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Button3 As System.Windows.Forms.Button
	Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
	Friend WithEvents Button4 As System.Windows.Forms.Button
	Friend WithEvents Button5 As System.Windows.Forms.Button
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
	Friend WithEvents OpenFileDialog3 As System.Windows.Forms.OpenFileDialog
End Class
