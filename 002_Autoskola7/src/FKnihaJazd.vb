Public Partial Class FKnihaJazd
    
    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Try
            Me.InitializeComponent()
            ukazKnihu()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    
    ' Shows the saved book; new entries are typed in textBox2 and added to it.
    Sub ukazKnihu()
        Dim moj As New Module1()
        Dim cesta As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/kj" & moj.readKtojeprihl() & ".txt"
        If System.IO.File.Exists(cesta) Then
            Me.textBox1.Text = My.Computer.FileSystem.ReadAllText(cesta)
        End If
    End Sub
    
    Sub FKnihaJazdFormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        MainForm.okno = 0
    End Sub
    
    Sub Button1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim moj As New Module1()
            moj.ulozKnihuJazd(moj.readKtojeprihl(), Me.textBox2.Text)
            Me.textBox2.Text = ""
            ukazKnihu()
            moj.showMessage("I saved the drives' book.")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
