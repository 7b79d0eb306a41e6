' Runs one multiple-choice driving test on a form: a constructor picks a starter from the mode
' string, and the starter sets the test number, the first question, the question text and the
' picture. Each answer button passes its letter to vratOdpoved, which scores the click against the
' stored answer and advances to the next question. Wrong answers are collected as
' "t<test>o<question>," entries. When the question counter reaches the mode's end value, those
' entries are saved for the logged-in user, the score is shown and the form closes. QuestionIndex,
' nahTest, celkBod, nevedene and sposobg are the state shared by the starters, vratOdpoved and the
' hint button.
Public Partial Class FNahTest

	''' <summary>
	''' Counter shown in label2; Timer1Tick adds one to it on each tick, and nothing else in this
	''' form resets it.
	''' </summary>
	Public ElapsedSeconds As Integer = 0
	''' <summary>
	''' Number of the current question within the test. The modes use slices of one numbering: 1–15
	''' use the placeholder picture, 16–23 and 24–27 load per-question images, and the full test
	''' runs 1–27. The starters set the first value and vratOdpoved moves it up by exactly one per
	''' accepted answer.
	''' </summary>
	Public QuestionIndex As Integer = 1
	''' <summary>
	''' Test number passed with QuestionIndex to citajOt and citajOd, and built into image file
	''' names and wrong-answer entries. Each starter overwrites it, either from GenRandomInt, from
	''' zistiNajpocetnejsi, or with the fixed value 36.
	''' </summary>
	Public nahTest As Short = 1
	''' <summary>
	''' Count of correct answers in the current run. Each starter resets it to zero, and vratOdpoved
	''' adds one for each match.
	''' </summary>
	Public celkBod As Short = 0
	''' <summary>
	''' Comma-terminated list of wrongly answered questions in this run. It is passed to
	''' pridajNevedene at the end and then cleared.
	''' </summary>
	Public nevedene As String = ""
	''' <summary>
	''' Mode string stored by the parameterised constructor. It selects which branch of vratOdpoved
	''' handles answers; when it is empty, no branch runs.
	''' </summary>
	Public sposobg As String = ""
	''' <summary>
	''' Handles one answer click. klikol is "A)", "B)" or "C)", and the stored answer is compared as
	''' lowercase "a", "b" or "c". Inside the branch for the current mode, six independent If blocks
	''' cover each letter as right or wrong. Because klikol and odp are fixed for the whole call, at
	''' most one block fires. That block updates the score or the wrong list, advances
	''' QuestionIndex, and shows the next question's picture and text. The end check then runs.
	''' </summary>
	Sub vratOdpoved(ByVal klikol As String)
		' Crossing mode: the starter sets QuestionIndex to 24, so this branch serves questions
		' 24–27 and ends when the counter reaches 28.
		If sposobg = "krizovatkynevedel" Then
		Dim m1t As New Module1
		' The answer is read once, before any block runs. The blocks therefore judge the question
		' that was on screen, even after an earlier block in this call has already moved
		' QuestionIndex on.
		Dim odp As String = m1t.citajOd(QuestionIndex, nahTest)
	
		' The bound stops any further advance once the counter has reached 28. Without it, a click
		' could push the index past the value that the end check looks for.
		If klikol="A)" And odp="a" And Not QuestionIndex>=28
			celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m1t.citajOt(QuestionIndex, nahTest)	
			End If
			If QuestionIndex > 23 And QuestionIndex < 28 Then
			' Image name example: for test 7 and next question 25, this loads
			' "/data/znackyobr/t7o25.jpg" under the startup folder. PictureBox.Load reads the file
			' at ImageLocation right away.
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m1t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
	
		If klikol="A)" And  Not odp="a" And Not QuestionIndex >= 28
			' Entry example: a wrong answer on question 25 of test 7 appends "t7o25,". The entry
			' uses the number of the question just answered, because the increment comes after
			' this line.
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()	
				richTextBox1.Text = m1t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex > 23 And QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m1t.citajOt(QuestionIndex,nahTest)
			End If
		End If
	
		
		If klikol="B)" And  Not odp="b" And Not QuestionIndex>=28
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()	
				richTextBox1.Text = m1t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex > 23 And QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m1t.citajOt(QuestionIndex,nahTest)
			End If
		End If
	
		If klikol="C)" And  Not odp="c" And Not QuestionIndex>=28
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()	
				richTextBox1.Text = m1t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex > 23 And QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m1t.citajOt(QuestionIndex,nahTest)
			End If
		End If
		If klikol="B)" And odp="b" And Not QuestionIndex > 27
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m1t.citajOt(QuestionIndex, nahTest)	
			End If
			If QuestionIndex > 23 And QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m1t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
			
		If klikol="C)" And odp="c" And Not QuestionIndex > 27
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m1t.citajOt(QuestionIndex, nahTest)	
			End If
			If QuestionIndex > 23 And QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m1t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
		' Answering question 27 moves the counter to 28, so this runs right after the last answer.
		' The wrong list is saved for the user returned by readKtojeprihl, the score is shown, and
		' the list is cleared before the form closes.
		If QuestionIndex = 28
		m1t.pridajNevedene(nevedene, m1t.readKtojeprihl())
		m1t.showMessage("End of the test. You have achieved from 4 questions these correct: " & celkBod)
		nevedene = ""
		Me.Close()
		End If
		End If
		' Random crossing mode. It follows the same 24–27 flow and end value as the branch above;
		' the two modes differ only in how their starters choose nahTest.
		If sposobg = "krizovatkynahodne" Then
		Dim m11t As New Module1
		' As above, the answer for the question on screen is captured before any block changes
		' QuestionIndex.
		Dim odp As String = m11t.citajOd(QuestionIndex, nahTest)
	
		If klikol="A)" And odp="a" And Not QuestionIndex>=28
			celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m11t.citajOt(QuestionIndex, nahTest)	
			End If
			If QuestionIndex > 23 And QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m11t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
	
		' Only a wrong answer adds an entry to nevedene; correct answers add to celkBod instead.
		If klikol="A)" And  Not odp="a" And Not QuestionIndex >= 28
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()	
				richTextBox1.Text = m11t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex > 23 And QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m11t.citajOt(QuestionIndex,nahTest)
			End If
		End If
	
		
		If klikol="B)" And  Not odp="b" And Not QuestionIndex >= 28
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()	
				richTextBox1.Text = m11t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex > 23 And QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m11t.citajOt(QuestionIndex,nahTest)
			End If
		End If
	
		If klikol="C)" And  Not odp="c" And Not QuestionIndex>=28
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()	
				richTextBox1.Text = m11t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex > 23 And QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m11t.citajOt(QuestionIndex,nahTest)
			End If
		End If
		If klikol="B)" And odp="b" And Not QuestionIndex > 27
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m11t.citajOt(QuestionIndex, nahTest)	
			End If
			If QuestionIndex > 23 And QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m11t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
			
		If klikol="C)" And odp="c" And Not QuestionIndex > 27
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m11t.citajOt(QuestionIndex, nahTest)	
			End If
			If QuestionIndex > 23 And QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m11t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
		' The end value 28 matches the last crossing question, 27, plus one.
		If QuestionIndex = 28
		m11t.pridajNevedene(nevedene, m11t.readKtojeprihl())
		m11t.showMessage("End of the test. You have achieved from 4 questions these correct: " & celkBod)
		nevedene = ""
		Me.Close()
		End If
		End If
			
		' Sign mode: its starter begins at question 16, so the blocks accept answers only up to
		' question 23 and the test ends at 24.
		If sposobg = "znackynevedel" Then
			Dim m2t As New Module1
		Dim odp As String = m2t.citajOd(QuestionIndex, nahTest)
	
		' The upper bound here is 23, not 27, so answering question 23 leads to the end check
		' rather than to crossing questions.
		If klikol="A)" And odp="a" And Not QuestionIndex > 23
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m2t.citajOt(QuestionIndex, nahTest)
			End If
			' Only questions 16–23 load an image in this branch. At 24 no picture or text is
			' loaded, because the end check closes the form.
			If QuestionIndex > 15 And QuestionIndex < 24 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m2t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
	
		If klikol="A)" And  Not odp="a" And Not QuestionIndex > 23
			' Same entry format as in the other modes, for example "t12o18," for question 18 of
			' test 12.
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()			
			richTextBox1.Text = m2t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex > 15 And QuestionIndex < 24 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m2t.citajOt(QuestionIndex,nahTest)
			End If
		End If
	
		
		If klikol="B)" And  Not odp="b" And Not QuestionIndex > 23
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()			
			richTextBox1.Text = m2t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex > 15 And QuestionIndex < 24 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m2t.citajOt(QuestionIndex,nahTest)
			End If
		End If
	
		If klikol="C)" And  Not odp="c" And Not QuestionIndex > 23
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()			
			richTextBox1.Text = m2t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex > 15 And QuestionIndex < 24 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m2t.citajOt(QuestionIndex,nahTest)
			End If
		End If
		If klikol="B)" And odp="b" And Not QuestionIndex > 23
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m2t.citajOt(QuestionIndex, nahTest)	
			End If
			If QuestionIndex > 15 And QuestionIndex < 24 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m2t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
			
		If klikol="C)" And odp="c" And Not QuestionIndex > 23
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m2t.citajOt(QuestionIndex, nahTest)	
			End If
			If QuestionIndex > 15 And QuestionIndex < 24 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m2t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
		' Answering question 23 gives 24, which triggers saving, the score message and closing.
		If QuestionIndex = 24
		m2t.pridajNevedene(nevedene, m2t.readKtojeprihl())
		m2t.showMessage("End of the test. You have achieved from 8 questions these correct: " & celkBod)
		nevedene = ""
		Me.Close()
		End If
		End If
		' Random sign mode. It uses the same 16–23 range as the branch above, with nahTest chosen
		' by GenRandomInt in ZnackyNahodneT.
		If sposobg = "znackynahodne" Then
		Dim m3t As New Module1
		Dim odp As String = m3t.citajOd(QuestionIndex, nahTest)
	
		If klikol="A)" And odp="a" And Not QuestionIndex > 23
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m3t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex > 15 And QuestionIndex < 24 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m3t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
	
		' The bound is written without spaces here but is the same check as in the other blocks,
		' letting the counter go no further than 24.
		If klikol="A)" And  Not odp="a" And Not QuestionIndex>23
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()
			richTextBox1.Text = m3t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex > 15 And QuestionIndex < 24 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m3t.citajOt(QuestionIndex,nahTest)
			End If
		End If
	
		
		If klikol="B)" And  Not odp="b" And Not QuestionIndex>23
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()
			richTextBox1.Text = m3t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex > 15 And QuestionIndex < 24 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m3t.citajOt(QuestionIndex,nahTest)
			End If
		End If
	
		If klikol="C)" And  Not odp="c" And Not QuestionIndex>23
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()
			richTextBox1.Text = m3t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex > 15 And QuestionIndex < 24 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m3t.citajOt(QuestionIndex,nahTest)
			End If
		End If
		If klikol="B)" And odp="b" And Not QuestionIndex > 23
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m3t.citajOt(QuestionIndex, nahTest)	
			End If
			If QuestionIndex > 15 And QuestionIndex < 24 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m3t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
			
		If klikol="C)" And odp="c" And Not QuestionIndex > 23
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m3t.citajOt(QuestionIndex, nahTest)	
			End If
			If QuestionIndex > 15 And QuestionIndex < 24 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m3t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
		' End of the random sign test, under the same condition and with the same save-then-close
		' order as the sign mode above.
		If QuestionIndex = 24
		m3t.pridajNevedene(nevedene, m3t.readKtojeprihl())
		m3t.showMessage("End of the test. You have achieved from 8 questions these correct: " & celkBod)
		nevedene = ""
		Me.Close()
		End If
		End If
		' Law mode: questions 1–15 only. Every one of them uses the placeholder picture, so this
		' branch has no image-loading block.
		If sposobg = "zakonynahodne" Then
		Dim m4t As New Module1
		Dim odp As String = m4t.citajOd(QuestionIndex, nahTest)
	
		' The limit of 15 makes question 15 the last one accepted; after it the counter becomes
		' 16.
		If klikol="A)" And odp="a" And Not QuestionIndex>15
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			' When QuestionIndex has just become 16, this block is skipped and nothing new is
			' shown; the end check below closes the form instead.
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m4t.citajOt(QuestionIndex, nahTest)
			End If
		End If
	
		If klikol="A)" And  Not odp="a" And Not QuestionIndex>15
			' Entries here carry question numbers 1–15, for example "t3o9,".
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()
			richTextBox1.Text = m4t.citajOt(QuestionIndex, nahTest)
			End If
		End If
	
		
		If klikol="B)" And  Not odp="b" And Not QuestionIndex>15
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()
			richTextBox1.Text = m4t.citajOt(QuestionIndex, nahTest)
			End If
		End If
	
		If klikol="C)" And  Not odp="c" And Not QuestionIndex>15
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()
			richTextBox1.Text = m4t.citajOt(QuestionIndex, nahTest)
			End If
		End If
		If klikol="B)" And odp="b" And Not QuestionIndex > 15
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m4t.citajOt(QuestionIndex, nahTest)	
			End If
							
		End If
			
		If klikol="C)" And odp="c" And Not QuestionIndex > 15
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m4t.citajOt(QuestionIndex, nahTest)	
			End If
						
		End If
		' The end value of 16 is the last law question, 15, plus one.
		If QuestionIndex = 16
		m4t.pridajNevedene(nevedene, m4t.readKtojeprihl())
		m4t.showMessage("End of the test. You have achieved from 15 questions these correct: " & celkBod)
		nevedene = ""
		Me.Close()
		End If
		End If
		' Law mode whose test number comes from the user's wrong-answer list. It has the same 1–15
		' flow and end value as the random law mode.
		If sposobg = "zakonynevedel" Then
		Dim m5t As New Module1
		Dim odp As String = m5t.citajOd(QuestionIndex, nahTest)
	
		' As in every branch, odp was read before this block, so the comparison uses the answer to
		' the question on screen.
		If klikol="A)" And odp="a" And Not QuestionIndex>15
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m5t.citajOt(QuestionIndex, nahTest)
			End If
		End If
	
		If klikol="A)" And  Not odp="a" And Not QuestionIndex>15
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()
			richTextBox1.Text = m5t.citajOt(QuestionIndex, nahTest)
			End If
		End If
	
		
		If klikol="B)" And  Not odp="b" And Not QuestionIndex>15
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()
			richTextBox1.Text = m5t.citajOt(QuestionIndex, nahTest)
			End If
		End If
	
		If klikol="C)" And  Not odp="c" And Not QuestionIndex>15
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()
			richTextBox1.Text = m5t.citajOt(QuestionIndex, nahTest)
			End If
		End If
		If klikol="B)" And odp="b" And Not QuestionIndex > 15
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m5t.citajOt(QuestionIndex, nahTest)	
			End If
					
		End If
			
		If klikol="C)" And odp="c" And Not QuestionIndex > 15
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m5t.citajOt(QuestionIndex, nahTest)	
			End If
					
		End If
		' Saving happens before Me.Close(), so the list and the user lookup run while the form is
		' still open.
		If QuestionIndex = 16
		m5t.pridajNevedene(nevedene, m5t.readKtojeprihl())
		m5t.showMessage("End of the test. You have achieved from 15 questions these correct: " & celkBod)
		nevedene = ""
		Me.Close()
		End If
		End If
		' Full tests, unknown-answer tests and the health test share this branch. StartUnknownTest
		' may fall back to StartRandomTest while sposobg stays "nevedenetest", and answers still
		' land here.
		If sposobg = "nahtest" Or sposobg = "nevedenetest" Or sposobg = "zdravotnatest" then
		' The full test runs questions 1–27. Text is loaded for every question, and the picture
		' switches from placeholder to per-question image from 16 on.
		Dim m6t As New Module1
		Dim odp As String = m6t.citajOd(QuestionIndex, nahTest)
	
		' "Not > 27" and the "Not >= 28" used in the wrong-answer blocks are the same limit for an
		' integer counter.
		If klikol="A)" And odp="a" And Not QuestionIndex > 27
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m6t.citajOt(QuestionIndex, nahTest)
			End If
			' Unlike the sectional branches, this single range covers both the sign (16–23) and
			' crossing (24–27) image questions.
			If QuestionIndex >= 16 and QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m6t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
	
		If klikol="A)" And  Not odp="a" And Not QuestionIndex >= 28
			' Example: a wrong answer to question 5 of test 20 appends "t20o5,".
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()			
			richTextBox1.Text = m6t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex >= 16 and QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m6t.citajOt(QuestionIndex,nahTest)
			End If
		End If
	
		
		If klikol="B)" And  Not odp="b" And Not QuestionIndex >= 28
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()			
			richTextBox1.Text = m6t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex >= 16 and QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m6t.citajOt(QuestionIndex,nahTest)
			End If
		End If
	
		If klikol="C)" And  Not odp="c" And Not QuestionIndex>=28
			nevedene = nevedene & "t" & nahTest & "o" & QuestionIndex & ","
			QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()			
			richTextBox1.Text = m6t.citajOt(QuestionIndex, nahTest)
			End If
			If QuestionIndex >= 16 and QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m6t.citajOt(QuestionIndex,nahTest)
			End If
		End If
		If klikol="B)" And odp="b" And Not QuestionIndex > 27
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m6t.citajOt(QuestionIndex, nahTest)	
			End If
			If QuestionIndex >= 16 and QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m6t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
			
		If klikol="C)" And odp="c" And not QuestionIndex >27
		celkBod = celkBod + 1
		QuestionIndex = QuestionIndex + 1
			If QuestionIndex < 16
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
			richTextBox1.Text = m6t.citajOt(QuestionIndex, nahTest)	
			End If
			If QuestionIndex >= 16 and QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/t" + nahTest.ToString + "o" + QuestionIndex.ToString + ".jpg"
			pictureBox2.Load()
			richTextBox1.Text = m6t.citajOt(QuestionIndex,nahTest)	
			End If
		End If
		' Answering question 27 brings the counter to 28. This shared end check applies to the
		' full, unknown-answer and health modes alike.
		If QuestionIndex = 28
		m6t.pridajNevedene(nevedene, m6t.readKtojeprihl())
		m6t.showMessage("End of the test. You have achieved from 27 questions these correct: " & celkBod)
		nevedene = ""
		Me.Close()
		End If
		End If
	End Sub
	''' <summary>
	''' Designer constructor. sposobg stays empty, so no question loads and the answer buttons do
	''' nothing.
	''' </summary>
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		InitializeComponent()
	End Sub
	''' <summary>
	''' sposob picks both the starter called here and the branch vratOdpoved uses later. It must be
	''' one of the strings tested in both places.
	''' </summary>
	Public Sub New(sposob As String)
		InitializeComponent()
		' The timer starts here, before the mode's starter runs, so ElapsedSeconds counts from the
		' moment the form is constructed.
		timer1.Enabled = true
		timer1.Start()
		' sposobg is set before the starter runs, and it is kept unchanged even if the starter falls
		' back to another test.
		sposobg = sposob
		
		' The mode strings are distinct, so at most one of these independent Ifs calls a starter.
		' An unmatched string leaves the form with no question loaded.
		if sposob = "nahtest" Then
		StartRandomTest()
		End If
		if sposob = "nevedenetest" Then
		StartUnknownTest()
		End If
		if sposob = "zdravotnatest" Then
		StartHealthTest()
		End If
		If sposob = "zakonynahodne" then
		ZakonyNahodneT()
		End If
		If sposob = "znackynahodne" then
		ZnackyNahodneT()
		End If
		if sposob = "krizovatkynahodne" Then
		KrizovatkyNahodneT()
		End If
		If sposob = "zakonynevedel"Then
		ZakonyNevedelT()
		End If
		If sposob = "znackynevedel" then
		ZnackyNevedelT()
		End If
		If sposob = "krizovatkynevedel" then
		KrizovatkyNevedelT()
		End If
	End Sub
		''' <summary>
		''' Starts the full test at question 1 with a test number from GenRandomInt(1, 35). Any
		''' exception is shown in a message box and the form stays open.
		''' </summary>
		Public Sub StartRandomTest
		Try
			Dim m1t As New Module1
			celkBod = 0
		' The same bounds are used by the other random starters. How the upper bound is treated is
		' decided inside GenRandomInt.
		nahTest = m1t.GenRandomInt(1, 35)
		QuestionIndex = 1
		richTextBox1.Text = m1t.citajOt(QuestionIndex, nahTest)
		' QuestionIndex was just set to 1, so the placeholder picture is always loaded here.
		If QuestionIndex < 16 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
		End If
		Catch ex as Exception
			MsgBox(ex.Message)
		End Try
	End Sub
	''' <summary>
	''' Starts the law section at question 1, with a random test number chosen in the same way as
	''' StartRandomTest.
	''' </summary>
	Public Sub ZakonyNahodneT
		Try
			Dim m4t As New Module1
			celkBod = 0
		nahTest = m4t.GenRandomInt(1, 35)
		QuestionIndex = 1
		richTextBox1.Text = m4t.citajOt(QuestionIndex, nahTest)
		If QuestionIndex < 16 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
		End If
		Catch ex as Exception
			MsgBox(ex.Message)
		End Try
	End Sub
	''' <summary>
	''' Starts the law section at question 1. The test number comes from zistiNajpocetnejsi applied
	''' to the user's stored list, split on commas.
	''' </summary>
	Public Sub ZakonyNevedelT()
		Try
			Dim m5t As New Module1
						celkBod = 0
		' The list comes from citajNevedel for the user from readKtojeprihl. Errors in any of
		' these calls reach the Catch and are shown with MsgBox.
		nahTest = m5t.zistiNajpocetnejsi(m5t.citajNevedel(m5t.readKtojeprihl()).Split(","))
		QuestionIndex = 1
		richTextBox1.Text = m5t.citajOt(QuestionIndex, nahTest)
		If QuestionIndex < 16 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
		End If
		Catch ex as Exception
			MsgBox(ex.Message)
		End Try
	End Sub
	''' <summary>
	''' Starts the sign section at question 16, taking its test number from the user's list in the
	''' same way as ZakonyNevedelT.
	''' </summary>
	Public Sub ZnackyNevedelT()
		Try
			Dim m2t As New Module1
				celkBod = 0
		nahTest = m2t.zistiNajpocetnejsi( m2t.citajNevedel(m2t.readKtojeprihl()).Split(","))
		QuestionIndex = 16
		richTextBox1.Text = m2t.citajOt(QuestionIndex, nahTest)
		If QuestionIndex > 15 Then
			' Built with &, so the Short and Integer values are converted to text. For example,
			' test 4 gives ".../t4o16.jpg".
			pictureBox2.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & nahTest & "o" & QuestionIndex & ".jpg"
			pictureBox2.Load()
		End If
		Catch ex as Exception
			MsgBox(ex.Message)
		End Try
	End Sub
	''' <summary>
	''' Random version of the sign starter: question 16 of a test number from GenRandomInt.
	''' </summary>
	Public Sub ZnackyNahodneT
		Try
			Dim m3t As New Module1
			celkBod = 0
		nahTest = m3t.GenRandomInt(1, 35)
		QuestionIndex = 16
		richTextBox1.Text = m3t.citajOt(QuestionIndex, nahTest)
		If QuestionIndex > 15 Then
			pictureBox2.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & nahTest & "o" & QuestionIndex & ".jpg"
			pictureBox2.Load()
		End If
		Catch ex as Exception
			MsgBox(ex.Message)
		End Try
	End Sub
	Public Sub KrizovatkyNahodneT()
	 'krizovatky nahodne sa zacinaju po 23, 24 prveho
	 Try
	 	Dim m11t As New Module1
		celkBod = 0
		nahTest = m11t.GenRandomInt(1, 35)
		' Question 24 is the first crossing question. vratOdpoved's crossing branches serve 24–27
		' from here on.
		QuestionIndex = 24
		richTextBox1.Text = m11t.citajOt(QuestionIndex, nahTest)
		if QuestionIndex > 23 Then
			pictureBox2.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & nahTest & "o" & QuestionIndex & ".jpg"
			pictureBox2.Load()
		End If
	 	Catch ex as Exception
	 		MsgBox(ex.Message)
	 	End Try
	End Sub
	''' <summary>
	''' Crossing starter that uses the user's stored list to choose nahTest, beginning at question
	''' 24 just like the random crossing starter.
	''' </summary>
	Public Sub KrizovatkyNevedelT
	 Try
	 	Dim m11t As New Module1
		celkBod = 0
		nahTest = m11t.zistiNajpocetnejsi(m11t.citajNevedel(m11t.readKtojeprihl()).Split(","))
		QuestionIndex = 24
		richTextBox1.Text = m11t.citajOt(QuestionIndex, nahTest)
		if QuestionIndex > 23 Then
			pictureBox2.ImageLocation = Application.StartupPath & "/data/znackyobr/t" & nahTest & "o" & QuestionIndex & ".jpg"
			pictureBox2.Load()
		End If
	 	Catch ex as Exception
	 		MsgBox(ex.Message)
	 	End Try
	End Sub
	''' <summary>
	''' Health test: the full 1–27 flow, but always on test number 36 instead of a random or derived
	''' one.
	''' </summary>
	Public Sub StartHealthTest
		Try
			Dim m6t As New Module1
			celkBod = 0
		' Fixing nahTest means every run of this mode reads the same question set through citajOt
		' and citajOd.
		nahTest = 36
		QuestionIndex = 1
		richTextBox1.Text = m6t.citajOt(QuestionIndex, nahTest)
		If QuestionIndex < 28 Then
			pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
			pictureBox2.Load()
		End If
			Catch ex as Exception
			MsgBox(ex.Message)
		End Try
	End Sub
	''' <summary>
	''' Starts the full test on a test number derived from the user's stored list. If the list is
	''' too short, it falls back to a random full test.
	''' </summary>
	Public Sub StartUnknownTest
		Dim m11t As New Module1
		Dim nev As String = m11t.citajNevedel(m11t.readKtojeprihl())
		Dim spn As String()
		spn = nev.Split(",")
		' Split counts the pieces between commas, and a trailing comma adds an empty last piece.
		' So 27 comma-terminated entries like "t1o1," give 28 pieces and pass this check, while 26
		' entries give 27 pieces and fall back.
		If spn.Length < 28 then
			MsgBox("You have not understood less than 27 questions for one test. Switching to random test.")
			' sposobg stays "nevedenetest", which still routes answers through the full-test branch.
			StartRandomTest()
		Else
		 ' celkBod and QuestionIndex are reset only in this branch. The fallback path gets the
		 ' same resets from inside StartRandomTest.
		 nahTest = m11t.zistiNajpocetnejsi(spn)
			celkBod = 0
			QuestionIndex = 1
			richTextBox1.Text = m11t.citajOt(QuestionIndex, nahTest)
			If QuestionIndex < 16 Then
				pictureBox2.ImageLocation = Application.StartupPath + "/data/znackyobr/nopicture.png"
				pictureBox2.Load()
			End If
				
		End If
	End Sub
	Sub FNahTestLoad(sender As Object, e As EventArgs)
		
	End Sub
	
	''' <summary>
	''' Each tick adds one and redraws the label, for example "42s" after 42 ticks.
	''' </summary>
	Sub Timer1Tick(sender As Object, e As EventArgs)
		ElapsedSeconds = ElapsedSeconds + 1
		label2.Text = ElapsedSeconds.ToString + "s"
	End Sub
	
	Sub Label2Click(sender As Object, e As EventArgs)
	
	End Sub
	
	Sub Label3Click(sender As Object, e As EventArgs)
	Dim url As String = "http://www.roadquiz.example"
	' Opens the address in the system's default browser.
	Dim m1 As New Module1
	m1.otvorWebStranku(url)
	End Sub
	
	''' <summary>
	''' The three answer buttons differ only in the letter string they pass. The letters must match
	''' the "A)", "B)" and "C)" values that vratOdpoved compares against.
	''' </summary>
	Sub Button1Click(sender As Object, e As EventArgs)
		vratOdpoved("A)")
	End Sub
	
	Sub Button2Click(sender As Object, e As EventArgs)
	vratOdpoved("B)")
	End Sub
	
	Sub Button3Click(sender As Object, e As EventArgs)
		vratOdpoved("C)")
	End Sub
	
	''' <summary>
	''' Shows the stored answer for the question on screen, uppercased and followed by ")". For
	''' example, "b" is shown as "B)". It does not change the score or the question.
	''' </summary>
	Sub Button4Click(sender As Object, e As EventArgs)
		Dim m1 As New Module1
		MsgBox("Correct answer for this question is " + m1.citajOd(QuestionIndex, nahTest).ToString.ToUpper + ")")
	End Sub
	
	''' <summary>
	''' Runs on every close, including the Me.Close() at the end of a test, and sets MainForm.okno
	''' back to 0.
	''' </summary>
	Sub FNahTestFormClosing(sender As Object, e As FormClosingEventArgs)
		MainForm.okno = 0
	End Sub
End Class
