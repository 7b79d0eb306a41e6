Public Partial Class FPridajPouziv
    
    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()
    End Sub
    
    Sub FPridajPouzivFormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        MainForm.okno = 0
    End Sub
    
    ''' <summary>
    ''' Checks run in this order: the characters of the name, then whether uziv&lt;name&gt;.txt
    ''' already exists in My Documents. Only after both does zapisUziv store the MD5 of the
    ''' password, so a taken name keeps its old hash.
    ''' </summary>
    Sub Button1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim moj As New Module1()
            ' The same rule as for course names in CourseCreateForm.
            If Not (System.Text.RegularExpressions.Regex.IsMatch(Me.textBox1.Text, "^[A-Za-z0-9]+$")) Then
                MsgBox("Nickname can be only characters A-Z a-z 0-9")
            ElseIf System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/uziv" & Me.textBox1.Text & ".txt") Then
                MsgBox("The user with this name already exists. Please select other name.")
            Else
                moj.zapisUziv(Me.textBox1.Text, moj.vratMD5(Me.textBox2.Text))
                moj.showMessage("I added user " + Me.textBox1.Text + ".")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    
    ''' <summary>
    ''' Has no check of its own and relies on vymazUziv. For a name that has no file, the exception
    ''' text is shown, and UserTests expects it to name the missing uziv&lt;name&gt;.txt.
    ''' </summary>
    Sub Button2Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim moj As New Module1()
            moj.vymazUziv(Me.textBox1.Text)
            moj.showMessage("I deleted user " + Me.textBox1.Text + ".")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
