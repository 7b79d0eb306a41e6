Partial Class FKnihaJazd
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
    
    Private textBox1 As System.Windows.Forms.TextBox
    Private textBox2 As System.Windows.Forms.TextBox
    Private button1 As System.Windows.Forms.Button
    
    '''<summary>
    '''This method is required for Windows Forms designer support.
    '''Do not change the method contents inside the source code editor. The Forms designer might
    '''not be able to load this method if it was changed manually.
    '''</summary>
    Private Sub InitializeComponent()
    	Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FKnihaJazd))
    	Me.textBox1 = New System.Windows.Forms.TextBox()
    	Me.textBox2 = New System.Windows.Forms.TextBox()
    	Me.button1 = New System.Windows.Forms.Button()
    	Me.SuspendLayout
    	'
    	'textBox1
    	'
    	Me.textBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
    	Me.textBox1.Location = New System.Drawing.Point(12, 12)
    	Me.textBox1.Multiline = true
    	Me.textBox1.Name = "textBox1"
    	Me.textBox1.ReadOnly = true
    	Me.textBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    	Me.textBox1.Size = New System.Drawing.Size(560, 310)
    	Me.textBox1.TabIndex = 2
    	'
    	'textBox2
    	'
    	Me.textBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
    	Me.textBox2.Location = New System.Drawing.Point(12, 332)
    	Me.textBox2.Multiline = true
    	Me.textBox2.Name = "textBox2"
    	Me.textBox2.Size = New System.Drawing.Size(560, 60)
    	Me.textBox2.TabIndex = 0
    	'
    	'button1
    	'
    	Me.button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
    	Me.button1.Location = New System.Drawing.Point(12, 404)
    	Me.button1.Name = "button1"
    	Me.button1.Size = New System.Drawing.Size(560, 23)
    	Me.button1.TabIndex = 1
    	Me.button1.Text = "Add the entry to the drives' book"
    	Me.button1.UseVisualStyleBackColor = true
    	AddHandler Me.button1.Click, AddressOf Me.Button1Click
    	'
    	'FKnihaJazd
    	'
    	Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
    	Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    	Me.ClientSize = New System.Drawing.Size(584, 439)
    	Me.Controls.Add(Me.button1)
    	Me.Controls.Add(Me.textBox2)
    	Me.Controls.Add(Me.textBox1)
    	Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
    	Me.MaximizeBox = false
    	Me.Name = "FKnihaJazd"
    	Me.Text = "Drives' book"
    	AddHandler FormClosed, AddressOf Me.FKnihaJazdFormClosed
    	Me.ResumeLayout(false)
    	Me.PerformLayout
    End Sub
End Class
