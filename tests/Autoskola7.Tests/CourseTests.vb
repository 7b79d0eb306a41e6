''' <summary>Course: create, run and delete a course, through MainForm's Course menu.</summary>
Public Class CourseTests
    ''' <summary>
    ''' Both lists are zero-based: comboBox1 holds the tests and comboBox2 the questions. So test 3,
    ''' question 20 means indices 2 and 19.
    ''' </summary>
    Private Sub Pick(f As CourseCreateForm, test As Integer, question As Integer)
        CType(Ctl(f, "comboBox1"), ComboBox).SelectedIndex = test - 1
        CType(Ctl(f, "comboBox2"), ComboBox).SelectedIndex = question - 1
    End Sub

    <Fact>
    Sub CreateRunAndDeleteACourse()
        Dim m = Start()
        ' Courses are listed per logged-in user in kurzy<user>.txt, so this user's list is
        ' kurzykurzar.txt.
        Call New Module1().zapisPrihl("kurzar")
        Remove("kurzykurzar.txt", "kurzmojkurz.txt", "kurzobsadeny.txt")
        ' A course file named obsadeny already exists, so the form must refuse that name later.
        File.WriteAllText(Doc("kurzobsadeny.txt"), "t1o1 ")

        Assert.Empty(Click(m, "Course", "Create course"))
        Dim c = Opened(Of CourseCreateForm)()
        Pick(c, 3, 20)
        Assert.Equal("Sign 20, test 3: A) yes B) no C) maybe Answer: C)", Ctl(c, "richTextBox1").Text)
        ' button4 adds the question on show. The first press reports t3o20, and a second press of
        ' the same question reports that the course already contains it.
        Assert.Contains("t3o20", Press(c, "button4")(0))
        Assert.Contains("already contains", Press(c, "button4")(0))
        Pick(c, 2, 5)
        Press(c, "button4")
        Assert.Contains("must select some name", Press(c, "button3")(0))
        Ctl(c, "textBox1").Text = "obsadeny"
        Assert.Contains("with this name aready exists", Press(c, "button3")(0))
        Ctl(c, "textBox1").Text = "moj kurz"
        Assert.Contains("A-Z a-z 0-9", Press(c, "button3")(0))
        Ctl(c, "textBox1").Text = "mojkurz"
        ' Saving writes kurzmojkurz.txt, adds the name with a trailing space to the user's list,
        ' and closes the form.
        Assert.Contains("saved", Press(c, "button3")(0))
        Assert.True(c.IsDisposed)
        Assert.Equal("mojkurz ", File.ReadAllText(Doc("kurzykurzar.txt")))

        Click(m, "Course", "Run course")
        Dim l = Opened(Of CourseListForm)()
        Assert.Equal({"mojkurz"}, CType(Ctl(l, "listBox1"), ListBox).Items.Cast(Of String)())
        Assert.Empty(Press(l, "button1"))
        Dim f = Opened(Of LearningForm)()
        Assert.StartsWith("Sign 20, test 3:", Ctl(f, "richTextBox1").Text)
        ' button2 moves forward in the order the questions were added and wraps from the last to
        ' the first. button1 moves back and also wraps.
        Assert.Empty(Press(f, "button2"))
        Assert.Equal("Law 5, test 2: A) yes B) no C) maybe Answer: B)", Ctl(f, "richTextBox1").Text)
        Assert.Empty(Press(f, "button2"))
        Assert.StartsWith("Sign 20, test 3:", Ctl(f, "richTextBox1").Text)
        Assert.Empty(Press(f, "button1"))
        Assert.StartsWith("Law 5, test 2:", Ctl(f, "richTextBox1").Text)
        f.Close()
        l.Close()

        Click(m, "Course", "Delete course")
        l = Opened(Of CourseListForm)()
        ' Deleting the only course removes its file and also the list file, which is now empty.
        Assert.Contains("delete selected course", Press(l, "button2")(0))
        Assert.False(File.Exists(Doc("kurzmojkurz.txt")))
        Assert.False(File.Exists(Doc("kurzykurzar.txt")))
        Remove("kurzobsadeny.txt")
    End Sub
End Class
