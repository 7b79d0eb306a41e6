Public Partial Class FNajdiRetazec
    
    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()
    End Sub
    
    Sub FNajdiRetazecFormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        MainForm.okno = 0
    End Sub
    
    ''' <summary>
    ''' Runs the whole search again on each press, and the list is cleared first so that old hits do
    ''' not stay.
    ''' </summary>
    Sub Button1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim moj As New Module1()
            Me.listBox1.Items.Clear()
            ' Tests 1 to 36 (36 is first aid), questions 1 to 27; a hit is listed as "t<test>o<question>".
            For te As Integer = 1 To 36
                For ot As Integer = 1 To 27
                    ' moj.citajOt(ot, te) gives the question text that najdeneCiNie checks. With
                    ' the text "Crossing 27|First aid 27", FindTests expects exactly t1o27 to
                    ' t36o27.
                    If moj.najdeneCiNie(Me.textBox1.Text, moj.citajOt(ot, te)) Then
                        Me.listBox1.Items.Add("t" & te & "o" & ot)
                    End If
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    
    Sub ListBox1MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Me.listBox1.SelectedItem IsNot Nothing Then
            ' The entry and the search text are passed on. LearningForm opens on that question and
            ' puts the search text in its title, as "Searching for the word: ...".
            Dim fo As Form = New LearningForm(Me.listBox1.SelectedItem.ToString(), Me.textBox1.Text)
            fo.Show()
        End If
    End Sub
End Class
