''' <summary>
''' Shows one driving-test question at a time with its answer. The text comes from Module1's citajOt
''' and citajOd, called with a question number and a test number. The picture box loads either a
''' placeholder or a per-question image. The position lives in the shared fields _testNumber,
''' _questionNumber and _selectionIndex, so every instance sees the same values, and
''' FVyukaFormClosed resets them. The one-argument constructor takes a mode string, sets the first
''' position and stores the mode in sposobg. Button2Click and Button1Click then read that mode to
''' step forward or back, wrapping within the mode's question range and across tests 1 to 35. In
''' course mode they step through the list parsed from the selected course instead.
''' </summary>
Public Class LearningForm
    ''' <summary>
    ''' Shared rather than per-instance, so a new LearningForm starts from wherever the last one
    ''' left off unless a mode or FVyukaFormClosed changes it.
    ''' </summary>
    Public Shared _testNumber As Integer = 1
    ''' <summary>
    ''' Law questions run from 1 to 15, sign questions from 16 to 23 and intersection questions from
    ''' 24 to 27. The stepping code keeps this value inside the active mode's range.
    ''' </summary>
    Public Shared _questionNumber As Integer = 1
    ''' <summary>
    ''' Position in the course lists, used only in "vybranykurz" mode. Going forward it wraps from
    ''' Count to 0, and going back from -1 to Count - 1.
    ''' </summary>
    Public Shared _selectionIndex As Integer = 0
    ''' <summary>
    ''' Holds the mode string given to the one-argument constructor, and both button handlers
    ''' compare it against the mode names. The search constructor does not set it and hides both
    ''' buttons instead.
    ''' </summary>
    Dim sposobg As Object = ""
    ''' <summary>
    ''' Supplies the question text, the answers, the course content and the starting test numbers
    ''' for the modes.
    ''' </summary>
    Dim moj As New Module1
    ''' <summary>
    ''' Shows a single found item with no navigation. najdene fills slot 0 of a three-slot array,
    ''' and the first items that vratTEOT returns for "te" and "ot" pick the test and the question.
    ''' Only locals are written, so the shared position is left as it was.
    ''' </summary>
    Public Sub New(ByVal najdene As String, ByVal q As String)
        InitializeComponent()
        ' q is used only in the window title.
        Me.Text = "Searching for the word: " + q
        Me.button1.Visible = False
        Me.button2.Visible = False
        Dim polozky(2) As String
        polozky(0) = najdene
        Dim testy As ArrayList = moj.vratTEOT(polozky, "te")
        Dim otazky As ArrayList = moj.vratTEOT(polozky, "ot")
        Dim te As Integer
        Dim ot As Integer
        ' Item returns Object, and assigning it to an Integer relies on conversion. An empty list
        ' makes Item(0) throw, and this constructor has no Try around it.
        te = testy.Item(0)
        ot = otazky.Item(0)
        ' Questions below 16 have no picture of their own, so the placeholder image is loaded.
        If ot < 16 Then
            Me.pictureBox1.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
            pictureBox1.Load()
            Me.richTextBox1.Text = moj.citajOt(ot, te)
            ' The answer is turned into text, upper-cased and appended after the question with a
            ' closing parenthesis. If citajOd gives "b", the box ends with " Answer: B)".
            Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(ot, te).ToString.ToUpper + ")"
        End If
        If ot > 15 Then
            ' For example, question 18 of test 7 loads data/znackyobr/t7o18.jpg.
            pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & te & "o" & ot & ".jpg"
            pictureBox1.Load()
            Me.richTextBox1.Text = moj.citajOt(ot, te)
            Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(ot, te).ToString.ToUpper + ")"
        End If
    End Sub
    ''' <summary>
    ''' Each mode string picks the question range and how the first test is chosen. A string
    ''' that matches no mode leaves the form blank.
    ''' </summary>
    Public Sub New(ByVal sposob As String)
        InitializeComponent()
        ' Each mode is a separate If, not ElseIf, and the names differ, so at most one branch
        ' runs. Any exception, such as Load failing on a missing image file, is shown in a message
        ' box, and the form stays open with whatever was filled so far.
        Try
            ' Stored first, so the button handlers know the mode even if loading the first
            ' question fails below.
            sposobg = sposob
            If sposob = "vybranykurz" Then
                ' citajKurz returns the selected course as text. The first te and ot items set the
                ' start, while _selectionIndex is not reset here, so course stepping continues
                ' from its current shared value.
                Dim obsahKurzu As String = moj.citajKurz(CourseListForm._selectedCourse)
                ' Trim removes outer spaces only. Two spaces in a row inside the text would still
                ' produce an empty item.
                Dim polozky() As String = obsahKurzu.Trim.Split(" ")
                Dim testy As ArrayList = moj.vratTEOT(polozky, "te")
                Dim otazky As ArrayList = moj.vratTEOT(polozky, "ot")
                _testNumber = testy.Item(0)
                _questionNumber = otazky.Item(0)
                ' The two tests split on 15/16 and never both hold, so exactly one branch runs for
                ' any question.
                If (_questionNumber < 16) Then
                    Me.pictureBox1.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
                If (_questionNumber > 15) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _testNumber & "o" & _questionNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
            End If
            ' _questionNumber is not set here. The current shared value is used, and nothing is
            ' shown if it is 16 or more.
            If sposob = "zakonypostupne" Then
                ' The test number is kept at its shared value too, so this mode continues from the
                ' last position rather than from a fixed start.
                If (_questionNumber < 16) Then
                    Me.pictureBox1.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "zakonynahodne" Then
                ' The test number comes from GenRandomInt with the range 1 to 35. The question
                ' is left at its shared value.
                _testNumber = moj.GenRandomInt(1, 35)
                If (_questionNumber < 16) Then
                    Me.pictureBox1.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "zakonynevedel" Then
                ' The test number comes from zistiNajpocetnejsi, run on the comma-split string
                ' from citajNevedel.
                _testNumber = moj.zistiNajpocetnejsi(moj.citajNevedel(moj.readKtojeprihl).Split(","))
                If (_questionNumber < 16) Then
                    Me.pictureBox1.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "znackypostupne" Then
                ' Sign modes always start at question 16, the first sign question.
                _questionNumber = 16
                ' Since 16 was just assigned, this range check always passes. Its bounds 16 to 23
                ' match the sign range that the buttons step through.
                If (_questionNumber > 15) And (_questionNumber < 24) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _testNumber & "o" & _questionNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "znackynahodne" Then
                _questionNumber = 16
                ' Only the test differs from "znackypostupne". Here it comes from GenRandomInt(1,
                ' 35), the same call the random law mode uses.
                _testNumber = moj.GenRandomInt(1, 35)
                If (_questionNumber > 15) And (_questionNumber < 24) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _testNumber & "o" & _questionNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "znackynevedel" Then
                _questionNumber = 16
                ' The test comes from the same zistiNajpocetnejsi lookup as "zakonynevedel",
                ' applied to the comma-split citajNevedel result.
                _testNumber = moj.zistiNajpocetnejsi(moj.citajNevedel(moj.readKtojeprihl).Split(","))
                If (_questionNumber > 15) And (_questionNumber < 24) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _testNumber & "o" & _questionNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "krizovatkynevedel" Then
                ' Intersection modes always start at question 24.
                _questionNumber = 24
                _testNumber = moj.zistiNajpocetnejsi(moj.citajNevedel(moj.readKtojeprihl).Split(","))
                ' Since 24 was just assigned, this check always passes. 24 to 27 is the range the
                ' buttons step through for intersections.
                If (_questionNumber > 23) And (_questionNumber < 28) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _testNumber & "o" & _questionNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "krizovatkynahodne" Then
                _questionNumber = 24
                ' The random intersection start uses the same GenRandomInt(1, 35) test range as
                ' the other random modes.
                _testNumber = moj.GenRandomInt(1, 35)
                If (_questionNumber > 23) And (_questionNumber < 28) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _testNumber & "o" & _questionNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
            End If
            If sposob = "krizovatkypostupne" Then
                ' The sequential intersection mode keeps the shared test number and only moves the
                ' question to 24.
                _questionNumber = 24
                If (_questionNumber > 23) And (_questionNumber < 28) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _testNumber & "o" & _questionNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
            End If
        Catch Ex As Exception
            ' The message box reports the error, and construction continues, so the form can still
            ' be shown.
            MsgBox(Ex.Message)
        End Try
    End Sub
    Sub Panel1Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
    Sub FVyukaLoad(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' This resets the shared position and course index so the next window starts at test 1,
    ''' question 1. It also sets MainForm.okno and CourseListForm._windowOpenState back to 0.
    ''' </summary>
    Sub FVyukaFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        MainForm.okno = 0
        CourseListForm._windowOpenState = 0
        _selectionIndex = 0
        _testNumber = 1
        _questionNumber = 1
    End Sub
    ''' <summary>
    ''' Steps forward one question in the current mode and shows it, and Button1Click mirrors it
    ''' backward. Each range group checks only the one value just past its upper end, so the shared
    ''' position must already lie inside the mode's range when this runs.
    ''' </summary>
    Sub Button2Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The question moves before the mode is checked, so each test is walked question by
            ' question. In course mode this value is overwritten from the course list below.
            _questionNumber = _questionNumber + 1
            If sposobg = "vybranykurz" Then
                ' The course list is rebuilt from citajKurz on every click rather than kept from
                ' the constructor.
                Dim obsahKurzu As String = moj.citajKurz(CourseListForm._selectedCourse)
                Dim polozky() As String = obsahKurzu.Trim.Split(" ")
                Dim testy As ArrayList = moj.vratTEOT(polozky, "te")
                Dim otazky As ArrayList = moj.vratTEOT(polozky, "ot")
                ' Example: with 3 course items and _selectionIndex 2, the index becomes 3, equals
                ' Count and wraps to 0, so the first item shows again. Only testy.Count is
                ' checked, so otazky needs at least as many items.
                _selectionIndex = _selectionIndex + 1
                If _selectionIndex = testy.Count Then
                    _selectionIndex = 0
                End If
                _testNumber = testy.Item(_selectionIndex)
                _questionNumber = otazky.Item(_selectionIndex)
                ' Below 16 there is no sign picture. From 16 up, the file name is built as
                ' t<test>o<question>.jpg.
                If (_questionNumber < 16) Then
                    Me.pictureBox1.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
                If (_questionNumber > 15) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _testNumber & "o" & _questionNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
            End If

            ' All three law modes step the same way, because they differ only in how the
            ' constructor picked the first test.
            If (sposobg = "zakonypostupne" Or sposobg = "zakonynahodne" Or sposobg = "zakonynevedel") Then
                ' Past the last law question, go back to question 1 of the next test. For
                ' example, question 15 of test 3 becomes question 1 of test 4.
                If _questionNumber = 16 Then
                    _questionNumber = 1
                    _testNumber = _testNumber + 1
                End If
                ' Tests wrap from 35 back to 1.
                If _testNumber = 36 Then
                    _testNumber = 1
                End If
                ' Only the text is updated here, and the picture box is not reloaded in these
                ' modes.
                Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
            End If
            If (sposobg = "znackypostupne" Or sposobg = "znackynahodne" Or sposobg = "znackynevedel") Then
                ' Sign questions run from 16 to 23. At 24, go back to 16 of the next test.
                If _questionNumber = 24 Then
                    _questionNumber = 16
                    _testNumber = _testNumber + 1
                End If
                ' Example: test 35, question 23 steps to 24, which becomes question 16 of test 36,
                ' then test 1, so t1o16.jpg is loaded.
                If _testNumber = 36 Then
                    _testNumber = 1
                End If
                ' The sign image name follows the same t<test>o<question>.jpg pattern as the
                ' constructors.
                pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _testNumber & "o" & _questionNumber & ".jpg"
                pictureBox1.Load()
                Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
            End If
            If (sposobg = "krizovatkypostupne" Or sposobg = "krizovatkynahodne" Or sposobg = "krizovatkynevedel") Then
                ' Intersection questions run from 24 to 27. At 28, go back to 24 of the next
                ' test.
                If _questionNumber = 28 Then
                    _questionNumber = 24
                    _testNumber = _testNumber + 1
                End If
                ' Example: test 35, question 27 steps to 28, which becomes question 24 of test 36,
                ' then test 1, so t1o24.jpg is loaded.
                If _testNumber = 36 Then
                    _testNumber = 1
                End If
                pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _testNumber & "o" & _questionNumber & ".jpg"
                pictureBox1.Load()
                Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
            End If

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Steps back one question in the current mode. Each range group checks only the one value just
    ''' below its lower end.
    ''' </summary>
    Sub Button1Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The question moves before the mode is checked. In course mode this value is
            ' overwritten from the course list below.
            _questionNumber = _questionNumber - 1
            If sposobg = "vybranykurz" Then
                Dim obsahKurzu As String = moj.citajKurz(CourseListForm._selectedCourse)
                Dim polozky() As String = obsahKurzu.Trim.Split(" ")
                Dim testy As ArrayList = moj.vratTEOT(polozky, "te")
                Dim otazky As ArrayList = moj.vratTEOT(polozky, "ot")
                ' Example: with _selectionIndex 0, the index becomes -1 and wraps to Count - 1, so
                ' the last course item is shown.
                _selectionIndex = _selectionIndex - 1
                If _selectionIndex = -1 Then
                    _selectionIndex = testy.Count - 1
                End If
                _testNumber = testy.Item(_selectionIndex)
                _questionNumber = otazky.Item(_selectionIndex)
                If (_questionNumber < 16) Then
                    Me.pictureBox1.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
                If (_questionNumber > 15) Then
                    pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _testNumber & "o" & _questionNumber & ".jpg"
                    pictureBox1.Load()
                    Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                    Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
                End If
            End If

            If (sposobg = "zakonypostupne" Or sposobg = "zakonynahodne" Or sposobg = "zakonynevedel") Then
                ' Below question 1, go to question 15 of the previous test. Test 0 then
                ' wraps to 35.
                If _questionNumber = 0 Then
                    _questionNumber = 15
                    _testNumber = _testNumber - 1
                End If
                ' Example: question 1 of test 1 drops to 0, becomes question 15 of test 0, and
                ' test 0 then wraps to 35.
                If _testNumber = 0 Then
                    _testNumber = 35
                End If
                Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
            End If
            If (sposobg = "znackypostupne" Or sposobg = "znackynahodne" Or sposobg = "znackynevedel") Then
                ' Below 16, go to question 23 of the previous test.
                If _questionNumber = 15 Then
                    _questionNumber = 23
                    _testNumber = _testNumber - 1
                End If
                ' Example: question 16 of test 1 drops to 15, becomes question 23 of test 0, then
                ' test 35, so t35o23.jpg is loaded.
                If _testNumber = 0 Then
                    _testNumber = 35
                End If
                pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _testNumber & "o" & _questionNumber & ".jpg"
                pictureBox1.Load()
                Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
            End If
            If (sposobg = "krizovatkypostupne" Or sposobg = "krizovatkynahodne" Or sposobg = "krizovatkynevedel") Then
                ' Below 24, go to question 27 of the previous test.
                If _questionNumber = 23 Then
                    _questionNumber = 27
                    _testNumber = _testNumber - 1
                End If
                ' Example: question 24 of test 1 drops to 23, becomes question 27 of test 0, then
                ' test 35, so t35o27.jpg is loaded.
                If _testNumber = 0 Then
                    _testNumber = 35
                End If
                pictureBox1.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & _testNumber & "o" & _questionNumber & ".jpg"
                pictureBox1.Load()
                Me.richTextBox1.Text = moj.citajOt(_questionNumber, _testNumber)
                Me.richTextBox1.Text = Me.richTextBox1.Text + " Answer: " + moj.citajOd(_questionNumber, _testNumber).ToString.ToUpper + ")"
            End If

        Catch Ex As Exception
            ' Errors from any step, such as a missing image or an empty course list, end up in
            ' this message box. The shared position keeps whatever was changed before the failure.
            MsgBox(Ex.Message)
        End Try
    End Sub
End Class
