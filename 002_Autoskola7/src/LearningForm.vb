Public Class LearningForm
    ''' <summary>
    ''' These are Shared, so they outlive the form. They start the next window where this one
    ''' stopped unless FVyukaFormClosed resets them.
    ''' </summary>
    Public Shared _questionNumber As Integer = 1
    Public Shared _categoryNumber As Integer = 1
    Public Shared _selectionIndex As Integer = 0
    ''' <summary>
    ''' Holds the mode string from the constructor. The button handlers compare it against the same
    ''' literals.
    ''' </summary>
    Dim sposobg As Object = ""
    Dim odp As New Autoskola7.Module1
    ''' <summary>
    ''' This constructor shows a single search hit. The navigation buttons are hidden because there
    ''' is nothing to step through.
    ''' </summary>
    Public Sub New(ByVal najdene As String, ByVal q As String)
        InitializeComponent()
        Me.Text = "Searching for the word: " + q
        Me.button1.Visible = False
        Me.button2.Visible = False
        Dim prije(2) As String
        prije(0) = najdene
        ' Only the first entry of each list returned by vratTEOT is used.
        Dim databaza As ArrayList = odp.vratTEOT(prije, "te")
        Dim databazaot As ArrayList = odp.vratTEOT(prije, "ot")
        Dim te As Integer
        Dim ot As Integer
        te = databaza.Item(0)
        ot = databazaot.Item(0)
        If ot < 16 Then
            Me.pictureBox1.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
            pictureBox1.Load()
            Me.richTextBox1.Text = odp.citajOt(ot, te)
            ' The answer letter is upper-cased and followed by ")", so "b" shows as "B)".
            Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(ot, te).ToString.ToUpper + ")"
        End If
        If ot > 15 Then
            ' For example, question 7 in category 18 loads data/znackyobr/t7o18.jpg.
            pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & te & "o" & ot & ".jpg"
            pictureBox1.Load()
            Me.richTextBox1.Text = odp.citajOt(ot, te)
            Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(ot, te).ToString.ToUpper + ")"
        End If
    End Sub
    ''' <summary>
    ''' Each mode string picks the category range and how the first question is chosen. A string
    ''' that matches no mode leaves the form blank.
    ''' </summary>
    Public Sub New(ByVal sposob As String)
        InitializeComponent()
        Try
            sposobg = sposob
            If sposob = "vybranykurz" Then
                Dim str3 As String = odp.citajKurz(CourseListForm._selectedCourse)
                Dim databaza() As String = str3.Trim.Split(" ")
                Dim databaza3 As ArrayList = odp.vratTEOT(databaza, "te")
                Dim databaza4 As ArrayList = odp.vratTEOT(databaza, "ot")
                _questionNumber = databaza3.Item(0)
                _categoryNumber = databaza4.Item(0)
                ' The two tests split on 15/16 and never both hold, so exactly one branch runs for
                ' any category.
                If (_categoryNumber < 16) Then
                    Me.pictureBox1.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
                If (_categoryNumber > 15) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _questionNumber & "o" & _categoryNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
            End If
            ' _categoryNumber is not set here. The current shared value is used, and nothing is
            ' shown if it is 16 or more.
            If sposob = "zakonypostupne" Then
                If (_categoryNumber < 16) Then
                    Me.pictureBox1.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "zakonynahodne" Then
                ' The question number comes from GenRandomInt with the range 1 to 35. The category
                ' is left at its shared value.
                _questionNumber = odp.GenRandomInt(1, 35)
                If (_categoryNumber < 16) Then
                    Me.pictureBox1.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "zakonynevedel" Then
                ' The question number comes from zistiNajpocetnejsi, run on the comma-split string
                ' from citajNevedel.
                _questionNumber = odp.zistiNajpocetnejsi(odp.citajNevedel(odp.readKtojeprihl).Split(","))
                If (_categoryNumber < 16) Then
                    Me.pictureBox1.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "znackypostupne" Then
                ' Sign modes always start at category 16, the first sign category.
                _categoryNumber = 16
                If (_categoryNumber > 15) And (_categoryNumber < 24) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _questionNumber & "o" & _categoryNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "znackynahodne" Then
                _categoryNumber = 16
                _questionNumber = odp.GenRandomInt(1, 35)
                If (_categoryNumber > 15) And (_categoryNumber < 24) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _questionNumber & "o" & _categoryNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "znackynevedel" Then
                _categoryNumber = 16
                _questionNumber = odp.zistiNajpocetnejsi(odp.citajNevedel(odp.readKtojeprihl).Split(","))
                If (_categoryNumber > 15) And (_categoryNumber < 24) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _questionNumber & "o" & _categoryNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "krizovatkynevedel" Then
                ' Intersection modes always start at category 24.
                _categoryNumber = 24
                _questionNumber = odp.zistiNajpocetnejsi(odp.citajNevedel(odp.readKtojeprihl).Split(","))
                If (_categoryNumber > 23) And (_categoryNumber < 28) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _questionNumber & "o" & _categoryNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "krizovatkynahodne" Then
                _categoryNumber = 24
                _questionNumber = odp.GenRandomInt(1, 35)
                If (_categoryNumber > 23) And (_categoryNumber < 28) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _questionNumber & "o" & _categoryNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "krizovatkypostupne" Then
                _categoryNumber = 24
                If (_categoryNumber > 23) And (_categoryNumber < 28) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _questionNumber & "o" & _categoryNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    Sub Panel1Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
    Sub FVyukaLoad(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' This resets the shared position and course index so the next window starts at question 1,
    ''' category 1. It also sets MainForm.okno and CourseListForm._windowOpenState back to 0.
    ''' </summary>
    Sub FVyukaFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        MainForm.okno = 0
        CourseListForm._windowOpenState = 0
        _selectionIndex = 0
        _questionNumber = 1
        _categoryNumber = 1
    End Sub
    ''' <summary>
    ''' Moves to the next question in the current mode.
    ''' </summary>
    Sub Button2Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The category moves before the mode is checked, so questions are walked category by
            ' category. In course mode this value is overwritten from the course list below.
            _categoryNumber = _categoryNumber + 1
            If sposobg = "vybranykurz" Then
                ' The course list is read and split again on every click, and the entries are
                ' matched by position.
                Dim str3 As String = odp.citajKurz(CourseListForm._selectedCourse)
                Dim databaza() As String = str3.Trim.Split(" ")
                Dim databaza3 As ArrayList = odp.vratTEOT(databaza, "te")
                Dim databaza4 As ArrayList = odp.vratTEOT(databaza, "ot")
                _selectionIndex = _selectionIndex + 1
                ' Wraps forward. With 5 entries, index 4 goes back to 0.
                If _selectionIndex = databaza3.Count Then
                    _selectionIndex = 0
                End If
                _questionNumber = databaza3.Item(_selectionIndex)
                _categoryNumber = databaza4.Item(_selectionIndex)
                ' Below 16 there is no sign picture. From 16 up, the file name is built as
                ' t<question>o<category>.jpg.
                If (_categoryNumber < 16) Then
                    Me.pictureBox1.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
                If (_categoryNumber > 15) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _questionNumber & "o" & _categoryNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
            End If

            If (sposobg = "zakonypostupne" Or sposobg = "zakonynahodne" Or sposobg = "zakonynevedel") Then
                ' Past the last law category, go back to category 1 and the next question. For
                ' example, category 15 with question 3 becomes category 1 with question 4.
                If _categoryNumber = 16 Then
                    _categoryNumber = 1
                    _questionNumber = _questionNumber + 1
                End If
                ' Questions wrap from 35 back to 1.
                If _questionNumber = 36 Then
                    _questionNumber = 1
                End If
                ' The picture is never reloaded here. The no-picture image loaded by the
                ' constructor stays in place.
                Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
            End If
            If (sposobg = "znackypostupne" Or sposobg = "znackynahodne" Or sposobg = "znackynevedel") Then
                ' Sign categories run from 16 to 23. At 24, go back to 16 and the next question.
                If _categoryNumber = 24 Then
                    _categoryNumber = 16
                    _questionNumber = _questionNumber + 1
                End If
                If _questionNumber = 36 Then
                    _questionNumber = 1
                End If
                pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _questionNumber & "o" & _categoryNumber & ".jpg"
                ' PictureBox.Load throws when the file is missing. The text lines below are then
                ' skipped, but the counters have already moved.
                pictureBox1.Load()
                Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
            End If
            If (sposobg = "krizovatkypostupne" Or sposobg = "krizovatkynahodne" Or sposobg = "krizovatkynevedel") Then
                ' Intersection categories run from 24 to 27. At 28, go back to 24 and the next
                ' question.
                If _categoryNumber = 28 Then
                    _categoryNumber = 24
                    _questionNumber = _questionNumber + 1
                End If
                If _questionNumber = 36 Then
                    _questionNumber = 1
                End If
                pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _questionNumber & "o" & _categoryNumber & ".jpg"
                pictureBox1.Load()
                Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
            End If

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Moves to the previous question in the current mode.
    ''' </summary>
    Sub Button1Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The category moves before the mode is checked. In course mode this value is
            ' overwritten from the course list below.
            _categoryNumber = _categoryNumber - 1
            If sposobg = "vybranykurz" Then
                Dim str3 As String = odp.citajKurz(CourseListForm._selectedCourse)
                Dim databaza() As String = str3.Trim.Split(" ")
                Dim databaza3 As ArrayList = odp.vratTEOT(databaza, "te")
                Dim databaza4 As ArrayList = odp.vratTEOT(databaza, "ot")
                _selectionIndex = _selectionIndex - 1
                ' Wraps backward. Index 0 goes to the last entry, Count - 1.
                If _selectionIndex = -1 Then
                    _selectionIndex = databaza3.Count - 1
                End If
                _questionNumber = databaza3.Item(_selectionIndex)
                _categoryNumber = databaza4.Item(_selectionIndex)
                If (_categoryNumber < 16) Then
                    Me.pictureBox1.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
                If (_categoryNumber > 15) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _questionNumber & "o" & _categoryNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
                End If
            End If

            If (sposobg = "zakonypostupne" Or sposobg = "zakonynahodne" Or sposobg = "zakonynevedel") Then
                ' Below category 1, go to category 15 of the previous question. Question 0 then
                ' wraps to 35.
                If _categoryNumber = 0 Then
                    _categoryNumber = 15
                    _questionNumber = _questionNumber - 1
                End If
                If _questionNumber = 0 Then
                    _questionNumber = 35
                End If
                Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
            End If
            If (sposobg = "znackypostupne" Or sposobg = "znackynahodne" Or sposobg = "znackynevedel") Then
                ' Below 16, go to category 23 of the previous question.
                If _categoryNumber = 15 Then
                    _categoryNumber = 23
                    _questionNumber = _questionNumber - 1
                End If
                If _questionNumber = 0 Then
                    _questionNumber = 35
                End If
                pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _questionNumber & "o" & _categoryNumber & ".jpg"
                pictureBox1.Load()
                Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
            End If
            If (sposobg = "krizovatkypostupne" Or sposobg = "krizovatkynahodne" Or sposobg = "krizovatkynevedel") Then
                ' Below 24, go to category 27 of the previous question.
                If _categoryNumber = 23 Then
                    _categoryNumber = 27
                    _questionNumber = _questionNumber - 1
                End If
                If _questionNumber = 0 Then
                    _questionNumber = 35
                End If
                pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _questionNumber & "o" & _categoryNumber & ".jpg"
                pictureBox1.Load()
                Me.richTextBox1.Text = odp.citajOt(_categoryNumber, _questionNumber)
                Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + odp.citajOd(_categoryNumber, _questionNumber).ToString.ToUpper + ")"
            End If

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
End Class
