''' <summary>Education: browsing questions with their answers, as MainForm opens LearningForm.</summary>
Public Class LearningTests
    ''' <summary>
    ''' The question text as shown, with the answer letter appended at the end.
    ''' </summary>
    Private Function Shown(f As Form) As String
        Return Ctl(f, "richTextBox1").Text
    End Function

    ''' <summary>
    ''' Opens LearningForm through the Education submenu, and no message may come up while it opens.
    ''' </summary>
    Private Function Browse(m As MainForm, part As String, how As String) As LearningForm
        Assert.Empty(Click(m, "Education", part, how))
        Return Opened(Of LearningForm)()
    End Function

    ''' <summary>Previous (button1) or next (button2): no message may come up.</summary>
    Private Sub Go(f As Form, button As String)
        Assert.Empty(Press(f, button))
    End Sub

    <Fact>
    Sub LawsInOrderShowTheAnswerAndWrapToTheLastTest()
        ' Laws are questions 1 to 15 of tests 1 to 35. Two steps back from law 2 of test 1 lead to
        ' law 15 of test 35, not to the first-aid test 36, and one step forward wraps back to law
        ' 1 of test 1.
        Dim f = Browse(Start(), "Laws", "Go through laws iterativelly")
        Assert.Equal("Law 1, test 1: A) yes B) no C) maybe Answer: C)", Shown(f))
        Go(f, "button2")
        Assert.StartsWith("Law 2, test 1:", Shown(f))
        Go(f, "button1")
        Go(f, "button1")
        Assert.Equal("Law 15, test 35: A) yes B) no C) maybe Answer: C)", Shown(f))
        Go(f, "button2")
        Assert.StartsWith("Law 1, test 1:", Shown(f))
    End Sub

    <Fact>
    Sub SignsAndIntersectionsInOrderStepThroughTheirOwnQuestions()
        Dim m = Start()
        ' Signs are questions 16 to 23. Eight steps forward from sign 16 of test 1 pass sign 23
        ' and reach sign 16 of test 2, and one step back returns to sign 23 of test 1.
        Dim f = Browse(m, "Signs", "Go through signs iteratively")
        Assert.StartsWith("Sign 16, test 1:", Shown(f))
        For i = 1 To 8
            Go(f, "button2")
        Next
        Assert.StartsWith("Sign 16, test 2:", Shown(f))
        Go(f, "button1")
        Assert.StartsWith("Sign 23, test 1:", Shown(f))
        f.Close()
        ' Intersections are questions 24 to 27, and they wrap between test 1 and test 35 the same
        ' way laws do.
        f = Browse(m, "Intersections", "Go through intersections iteratively")
        Assert.Equal("Crossing 24, test 1: A) yes B) no C) maybe Answer: B)", Shown(f))
        Go(f, "button1")
        Assert.StartsWith("Crossing 27, test 35:", Shown(f))
        Go(f, "button2")
        Assert.StartsWith("Crossing 24, test 1:", Shown(f))
    End Sub

    <Fact>
    Sub RandomlyStartsAtTheFirstQuestionOfARandomTest()
        ' Random browsing chooses a test from 1 to 35 and starts at its category's first question:
        ' 1, 16 or 24.
        Assert.Matches("^Law 1, test ([1-9]|[12][0-9]|3[0-5]):.* Answer: [ABC]\)$", Shown(Browse(Start(), "Laws", "Go through laws randomly")))
        Assert.Matches("^Sign 16, test [0-9]+:", Shown(Browse(Start(), "Signs", "Go through signs randomly")))
        Assert.Matches("^Crossing 24, test [0-9]+:", Shown(Browse(Start(), "Intersections", "Go through intersections randomly")))
    End Sub

    <Fact>
    Sub IDidNotKnowOpensTheTestWithMostWrongAnswers()
        ' Test 7 has three stored wrong answers against one for test 2. Each category therefore
        ' opens on test 7, whatever categories those stored questions belong to.
        File.WriteAllText(Doc("nevedelnobody.txt"), "t7o3,t2o1,t7o20,t7o25,")
        Assert.StartsWith("Law 1, test 7:", Shown(Browse(Start(), "Laws", "Go through laws I did not know")))
        Assert.StartsWith("Sign 16, test 7:", Shown(Browse(Start(), "Signs", "Go through signs I did not know")))
        Assert.StartsWith("Crossing 24, test 7:", Shown(Browse(Start(), "Intersections", "Go through intersections I did not know")))
        Remove("nevedelnobody.txt")
    End Sub
End Class
