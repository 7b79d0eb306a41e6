' Lists the current user's saved courses and lets the user start one in a LearningForm or delete
' one. The list comes from moj.citajKurzy(moj.readKtojeprihl()) split on spaces, and it is rebuilt
' the same way after a delete. Starting a course stores the chosen item in the shared
' _selectedCourse before LearningForm("vybranykurz") is constructed. The shared _windowOpenState
' gates Show, so only one such form is shown until FSZKurzFormClosed resets it to 0.
Public Partial Class CourseListForm
    ''' <summary>
    ''' 0 until a LearningForm is shown from this list, then 1; it is Shared, so the value lives
    ''' beyond any single instance of this form.
    ''' </summary>
    Public Shared _windowOpenState As Object = 0
    ''' <summary>
    ''' Set from the list selection just before LearningForm is constructed, so the value is already
    ''' in place when that constructor runs.
    ''' </summary>
    Public Shared _selectedCourse As Object = ""
    
    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Try
            Me.InitializeComponent()
            Dim moj = New Module1()
            Dim ktojeprihl As String = moj.readKtojeprihl()
            Dim textik As String = moj.citajKurzy(ktojeprihl)
            If (textik.Trim() = "") Then
                MsgBox("Nemáte vytvorené žiadne kurzy. Najskôr prosím nejaký vytvorte!")
            End If
            ' An empty course string splits into one "" item, so the list still gets an entry and
            ' SelectedIndex = 0 succeeds; Button1Click then sees the blank item and shows its
            ' message. Two spaces in a row likewise produce a blank entry.
            Dim delene() As String = textik.Trim().Split(" "c)
            
            For Each kurzik As String In delene
                Me.listBox1.Items.Add(kurzik)
            Next
            Me.listBox1.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    
    Sub FSZKurzFormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        ' Resets both shared flags so that a course window can be opened again next time.
        _windowOpenState = 0
        MainForm.okno = 0
    End Sub
    
    Sub Button1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Convert.ToString gives "" when no item is selected (the list could not be read).
        If (Convert.ToString(listBox1.SelectedItem).Trim() = "") Then
            MsgBox("There are no courses to run. First you must create some courses.")
        End If
        
        If (Convert.ToString(listBox1.SelectedItem).Trim() <> "") Then
            _selectedCourse = listBox1.SelectedItem
            ' Built on every call but shown only when _windowOpenState is 0, else disposed.
            Dim fo As Form = New LearningForm("vybranykurz")
            
            If (_windowOpenState = 0) Then
                fo.Show()
                _windowOpenState = 1
            Else
                fo.Dispose()
            End If
        End If
    End Sub
    
    Sub ListBox1SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Resets the shared LearningForm._selectionIndex to 0 whenever the selected course
        ' changes.
        LearningForm._selectionIndex = 0
    End Sub
    
    Sub Button2Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If (listBox1.SelectedItem.Trim() = "") Then
                MsgBox("There are no courses to delete. First you must create som courses.")
            Else
                Dim moj = New Module1()
                ' The trimmed item text is the course name passed to moj.zmazVybranyKurz. The
                ' message does not confirm success, so the list is reloaded below to show what
                ' remains.
                moj.zmazVybranyKurz(listBox1.SelectedItem.ToString().Trim())
                MsgBox("We tried to delete selected course. Please see courses list.")
                ' Clearing before the reload stops old entries from staying next to the fresh
                ' ones; the reload repeats the constructor's steps.
                Me.listBox1.Items.Clear()
                Dim ktojeprihl As String = moj.readKtojeprihl()
                Dim textik As String = moj.citajKurzy(ktojeprihl)
                If (textik.Trim() = "") Then
                    MsgBox("You do not have created courses. First create some course!")
                End If
                Dim delene() As String = textik.Trim().Split(" "c)
                
                For Each kurzik As String In delene
                    Me.listBox1.Items.Add(kurzik)
                Next
                Me.listBox1.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    
    Sub ListBox1MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (Convert.ToString(listBox1.SelectedItem).Trim() = "") Then
            MsgBox("There are no courses to run. First you must create some courses.")
        End If
        
        If (Convert.ToString(listBox1.SelectedItem).Trim() <> "") Then
            _selectedCourse = listBox1.SelectedItem
            ' Same start path as Button1Click, so a double-click and the button behave alike.
            Dim fo As Form = New LearningForm("vybranykurz")
            
            If (_windowOpenState = 0) Then
                fo.Show()
                _windowOpenState = 1
            Else
                fo.Dispose()
            End If
        End If
    End Sub
End Class
