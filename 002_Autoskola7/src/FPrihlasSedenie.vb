Public Partial Class FPrihlasSedenie
    
    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()
    End Sub
    
    Sub FPrihlasSedenieFormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        MainForm.okno = 0
    End Sub
    
    Sub Button1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim moj As New Module1()
            ' readUzivHeslo throws for a name that has no uziv<name>.txt.
            If (moj.vratMD5(Me.textBox2.Text) = moj.readUzivHeslo(Me.textBox1.Text)) Then
                moj.zapisPrihl(Me.textBox1.Text)
                moj.showMessage("Logged in user is " + Me.textBox1.Text)
                Me.Close()
            Else
                MsgBox("Wrong password. Nobody was logged in.")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
