Partial Class FPridajPouziv
    Inherits System.Windows.Forms.Form
    
    '''<summary>
    '''Clean up any resources being used.
    '''</summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    
    Private components As System.ComponentModel.IContainer
    
    Private label1 As System.Windows.Forms.Label
    Private label2 As System.Windows.Forms.Label
    Private textBox1 As System.Windows.Forms.TextBox
    Private textBox2 As System.Windows.Forms.TextBox
    Private button1 As System.Windows.Forms.Button
    Private button2 As System.Windows.Forms.Button
    
    '''<summary>
    '''This method is required for Windows Forms designer support.
    '''Do not change the method contents inside the source code editor. The Forms designer might
    '''not be able to load this method if it was changed manually.
    '''</summary>
    Private Sub InitializeComponent()
    	Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FPridajPouziv))
    	Me.label1 = New System.Windows.Forms.Label()
    	Me.label2 = New System.Windows.Forms.Label()
    	Me.textBox1 = New System.Windows.Forms.TextBox()
    	Me.textBox2 = New System.Windows.Forms.TextBox()
    	Me.button1 = New System.Windows.Forms.Button()
    	Me.button2 = New System.Windows.Forms.Button()
    	Me.SuspendLayout
    	'
    	'label1
    	'
    	Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
    	Me.label1.Location = New System.Drawing.Point(12, 15)
    	Me.label1.Name = "label1"
    	Me.label1.Size = New System.Drawing.Size(100, 23)
    	Me.label1.TabIndex = 0
    	Me.label1.Text = "Name:"
    	'
    	'label2
    	'
    	Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
    	Me.label2.Location = New System.Drawing.Point(12, 47)
    	Me.label2.Name = "label2"
    	Me.label2.Size = New System.Drawing.Size(100, 23)
    	Me.label2.TabIndex = 2
    	Me.label2.Text = "Password:"
    	'
    	'textBox1
    	'
    	Me.textBox1.Location = New System.Drawing.Point(118, 12)
    	Me.textBox1.MaxLength = 64
    	Me.textBox1.Name = "textBox1"
    	Me.textBox1.Size = New System.Drawing.Size(254, 20)
    	Me.textBox1.TabIndex = 1
    	'
    	'textBox2
    	'
    	Me.textBox2.Location = New System.Drawing.Point(118, 44)
    	Me.textBox2.Name = "textBox2"
    	Me.textBox2.PasswordChar = "*"c
    	Me.textBox2.Size = New System.Drawing.Size(254, 20)
    	Me.textBox2.TabIndex = 3
    	'
    	'button1
    	'
    	Me.button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
    	Me.button1.Location = New System.Drawing.Point(12, 80)
    	Me.button1.Name = "button1"
    	Me.button1.Size = New System.Drawing.Size(177, 23)
    	Me.button1.TabIndex = 4
    	Me.button1.Text = "Add user"
    	Me.button1.UseVisualStyleBackColor = true
    	AddHandler Me.button1.Click, AddressOf Me.Button1Click
    	'
    	'button2
    	'
    	Me.button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
    	Me.button2.Location = New System.Drawing.Point(195, 80)
    	Me.button2.Name = "button2"
    	Me.button2.Size = New System.Drawing.Size(177, 23)
    	Me.button2.TabIndex = 5
    	Me.button2.Text = "Delete user"
    	Me.button2.UseVisualStyleBackColor = true
    	AddHandler Me.button2.Click, AddressOf Me.Button2Click
    	'
    	'FPridajPouziv
    	'
    	Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
    	Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    	Me.ClientSize = New System.Drawing.Size(384, 115)
    	Me.Controls.Add(Me.button2)
    	Me.Controls.Add(Me.button1)
    	Me.Controls.Add(Me.textBox2)
    	Me.Controls.Add(Me.label2)
    	Me.Controls.Add(Me.textBox1)
    	Me.Controls.Add(Me.label1)
    	Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
    	Me.MaximizeBox = false
    	Me.Name = "FPridajPouziv"
    	Me.Text = "Add / delete user"
    	AddHandler FormClosed, AddressOf Me.FPridajPouzivFormClosed
    	Me.ResumeLayout(false)
    	Me.PerformLayout
    End Sub
End Class
