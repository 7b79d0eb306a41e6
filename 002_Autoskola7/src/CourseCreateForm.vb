' Lets the user build a course from questions picked by two numbers: te from comboBox1 (1 to 36)
' and ot from comboBox2 (1 to 27). Each combo change updates te or ot, then refreshes pictureBox1
' and richTextBox1 from moj.citajOt and moj.citajOd for the current pair. The add button stores
' the pair as a key in pridane. The save button joins those keys and passes them to
' moj.pridajKurzy with the course name and moj.readKtojeprihl().
Public Partial Class CourseCreateForm
	Dim te As Integer = 1
	Dim ot As Integer = 1
	Dim moj As New Module1()
	
	''' <summary>
	''' Holds the added question keys as strings like "t3o20 "; the Contains check on this list is
	''' what stops the same pair being added twice.
	''' </summary>
	Dim pridane As New System.Collections.ArrayList()
	
	Public Sub New()
		'
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		'
		Me.InitializeComponent()
		
		'tu zaklad vytvorim kurz
		For i As Integer = 1 To 36
			' The items "1" to "36" are parsed back into te by Integer.Parse, so their text must
			' stay numeric.
			Me.comboBox1.Items.Add(i.ToString())
		Next
		
		For i As Integer = 1 To 27
			Me.comboBox2.Items.Add(i.ToString())
		Next
		' Setting SelectedIndex raises SelectedIndexChanged on each combo, so from here on te and
		' ot follow the selected items.
		Me.comboBox1.SelectedIndex = 0
		Me.comboBox2.SelectedIndex = 0
		
		' ot is still 1 here, so this branch always runs and the first pair shows the placeholder
		' image.
		If (ot < 16) Then
			pictureBox1.ImageLocation = Application.StartupPath() & "/data/znackyobr/nopicture.png"
			pictureBox1.Load()
			Me.richTextBox1.Text = moj.citajOt(ot, te)
			Me.richTextBox1.Text = Me.richTextBox1.Text & " Answer: " & moj.citajOd(ot, te).ToString().ToUpper() & ")"
		End If
	End Sub
	
	Sub FVytvorKurzFormClosed(sender As Object, e As FormClosedEventArgs)
		' Resets the shared MainForm.okno flag to 0 when this form closes.
		MainForm.okno = 0
	End Sub
	
	Sub ComboBox1SelectedIndexChanged(sender As Object, e As EventArgs)
		Try
			te = Integer.Parse(Me.comboBox1.Text)
			' An ot of 15 or below gets the placeholder image, while a higher ot loads an image
			' named from the pair; for example, te 3 and ot 20 load "/data/znackyobr/t3o20.jpg".
			If (ot < 16) Then
				pictureBox1.ImageLocation = Application.StartupPath() & "/data/znackyobr/nopicture.png"
				pictureBox1.Load()
				Me.richTextBox1.Text = moj.citajOt(ot, te)
				Me.richTextBox1.Text = Me.richTextBox1.Text & " Odpoveď: " & moj.citajOd(ot, te).ToString().ToUpper() & ")"
			End If
			If (ot > 15) Then
				pictureBox1.ImageLocation = Application.StartupPath() & "/data/znackyobr/t" & te & "o" & ot & ".jpg"
				pictureBox1.Load()
				Me.richTextBox1.Text = moj.citajOt(ot, te)
				Me.richTextBox1.Text = Me.richTextBox1.Text & " Answer: " & moj.citajOd(ot, te).ToString().ToUpper() & ")"
			End If
		Catch ex As Exception
			' Failures from Integer.Parse or pictureBox1.Load end up here and are only shown in a
			' message box.
			MsgBox(ex.Message)
		End Try
	End Sub
	
	Sub ComboBox2SelectedIndexChanged(sender As Object, e As EventArgs)
		Try
			' Same refresh as ComboBox1SelectedIndexChanged, but driven by a new ot with the
			' current te.
			ot = Integer.Parse(comboBox2.Text)
			If (ot < 16) Then
				pictureBox1.ImageLocation = Application.StartupPath() & "/data/znackyobr/nopicture.png"
				pictureBox1.Load()
				Me.richTextBox1.Text = moj.citajOt(ot, te)
				Me.richTextBox1.Text = Me.richTextBox1.Text & " Answer: " & moj.citajOd(ot, te).ToString().ToUpper() & ")"
			End If
			If (ot > 15) Then
				pictureBox1.ImageLocation = Application.StartupPath() & "/data/znackyobr/t" & te & "o" & ot & ".jpg"
				pictureBox1.Load()
				Me.richTextBox1.Text = moj.citajOt(ot, te)
				Me.richTextBox1.Text = Me.richTextBox1.Text & " Answer: " & moj.citajOd(ot, te).ToString().ToUpper() & ")"
			End If
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
	End Sub
	
	Sub Button4Click(sender As Object, e As EventArgs)
		Dim text As String = ""
		' The key keeps its trailing space, so "t3o20 " is the exact string that Contains compares
		' and that is later joined into the saved list.
		text = "t" & Me.comboBox1.Text & "o" & Me.comboBox2.Text & " "
		If Not (pridane.Contains(text)) Then
			pridane.Add(text)
			MsgBox("I added selected question " & text & " to the course. Do not forget to save course with name.")
		Else
			MsgBox("This course already contains selected question. Add other question or save course with name.")
		End If
	End Sub
	
	Sub Button3Click(sender As Object, e As EventArgs)
		Try
			If (pridane.Count = 0) Then
				MsgBox("There is no question added to course. Add some question.")
			Else
				' A course named "abc" collides with "/kurzabc.txt" in My Documents; on a hit the
				' name box is cleared, so the user must type a new name.
				If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/kurz" & Me.textBox1.Text.Trim() & ".txt") Then
					MsgBox("The course with this name aready exists. Please select other name.")
					Me.textBox1.Text = ""
				Else
					If (Me.textBox1.Text.Trim() = "") Then
						MsgBox("You must select some name of the course A-Z a-z 0-9!")
					Else
						' The pattern needs at least one character and allows only ASCII letters
						' and digits.
						If Not (System.Text.RegularExpressions.Regex.IsMatch(Me.textBox1.Text, "^[A-Za-z0-9]+$")) Then
							moj.showMessage("Nickname can be only characters A-Z a-z 0-9")
							Me.textBox1.Text = ""
						Else
							Dim pridaneOtazky As String = ""
							For Each moja As Object In pridane
								' Each key already ends in a space, so two keys give "t1o1  t2o5
								' ", with two spaces after each key.
								pridaneOtazky = pridaneOtazky & moja & " "
							Next
							moj.pridajKurzy(Me.textBox1.Text.Trim(), pridaneOtazky, moj.readKtojeprihl())
							moj.showMessage("I saved selected course with questions.")
							Me.Close()
						End If
					End If
				End If
			End If
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
	End Sub
End Class
