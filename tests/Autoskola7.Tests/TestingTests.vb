''' <summary>Testing: answering the test windows (FNahTest) to the end, as MainForm opens them.</summary>
Public Class TestingTests
    Private ReadOnly moj As New Module1()

    ''' <summary>
    ''' Opens a test window through the Testing menu, and no message may come up while it opens.
    ''' </summary>
    Private Function Open(m As MainForm, ParamArray path() As String) As FNahTest
        Assert.Empty(Click(m, path))
        Return Opened(Of FNahTest)()
    End Function

    ''' <summary>Answers every question, wrongly where wrong(question) says so; returns all messages shown.</summary>
    Private Function Answer(f As FNahTest, wrong As Func(Of Integer, Boolean)) As List(Of String)
        Dim shown As New List(Of String)
        Dim steps = 0
        ' Stops once the form closes itself at the end of the test. The 30-step limit bounds the
        ' loop, since a full test has 27 questions.
        While Not f.IsDisposed And steps < 30
            ' citajOd gives the correct letter (a, b or c) for the current question of test
            ' nahTest.
            Dim right As String = moj.citajOd(f.QuestionIndex, f.nahTest)
            ' The wrong pick is b when the right answer is a, and a otherwise.
            Dim pick = If(wrong(f.QuestionIndex), If(right = "a", "b", "a"), right)
            ' The letters a, b and c map to button1, button2 and button3.
            shown.AddRange(Press(f, "button" & ("abc".IndexOf(pick) + 1)))
            steps += 1
        End While
        Return shown
    End Function

    <Fact>
    Sub CategoryTestsScoreTheirQuestionsAndStoreTheWrongOnes()
        Dim m = Start()
        Remove("nevedelnobody.txt")
        Dim f = Open(m, "Testing", "Laws", "Test - laws randomly")
        Dim t = f.nahTest
        ' A laws test runs questions 1 to 15 of one test. Answering 2 and 15 wrongly gives 13 of
        ' 15, and both are stored in order as t<test>o<question>.
        Assert.Equal(1, f.QuestionIndex)
        Assert.StartsWith("Law 1, test " & t & ":", Ctl(f, "richTextBox1").Text)
        Assert.Equal({"End of the test. You have achieved from 15 questions these correct: 13"}, Answer(f, Function(q) q = 2 Or q = 15))
        Assert.Equal("t" & t & "o2,t" & t & "o15,", moj.citajNevedel("nobody"))
        ' Closing at the end of the test resets MainForm.okno to 0.
        Assert.Equal(0, MainForm.okno)

        Remove("nevedelnobody.txt")
        f = Open(m, "Testing", "Signs", "Test - signs randomly")
        ' A signs test starts at question 16, and its 8 questions run to question 23.
        Assert.Equal(16, f.QuestionIndex)
        Assert.Equal({"End of the test. You have achieved from 8 questions these correct: 7"}, Answer(f, Function(q) q = 23))
        Assert.Equal("t" & f.nahTest & "o23,", moj.citajNevedel("nobody"))

        ' Test 9 has two stored wrong answers against one for test 4, so the intersections test
        ' uses test 9 and its questions 24 to 27. Answering all of them correctly leaves the
        ' stored list unchanged.
        File.WriteAllText(Doc("nevedelnobody.txt"), "t9o24,t9o25,t4o1,")
        f = Open(m, "Testing", "Intersections", "Test - intersections I did not know")
        Assert.Equal(9, f.nahTest)
        Assert.Equal({"End of the test. You have achieved from 4 questions these correct: 4"}, Answer(f, Function(q) False))
        Assert.Equal("t9o24,t9o25,t4o1,", moj.citajNevedel("nobody"))
    End Sub

    <Fact>
    Sub RandomTestRunsAll27Questions()
        Dim m = Start()
        Remove("nevedelnobody.txt")
        Dim f = Open(m, "Testing", "Run random test")
        Dim t = f.nahTest
        Assert.InRange(t, 1, 35)
        ' A random test uses a test from 1 to 35 and runs all 27 of its questions. Three wrong
        ' answers give 24 correct.
        Assert.Equal({"End of the test. You have achieved from 27 questions these correct: 24"}, Answer(f, Function(q) q = 1 Or q = 16 Or q = 27))
        Assert.Equal("t" & t & "o1,t" & t & "o16,t" & t & "o27,", moj.citajNevedel("nobody"))
    End Sub

    <Fact>
    Sub TestOfWhatIDidNotKnowFallsBackToARandomTest()
        Dim m = Start()
        ' With two scattered wrong answers, one each for tests 5 and 6, the menu reports a switch
        ' to a random test, which starts at question 1.
        File.WriteAllText(Doc("nevedelnobody.txt"), "t5o1,t6o2,")
        Assert.Contains("Switching to random test", Click(m, "Testing", "Test - only questions I did not know")(0))
        Dim f = Opened(Of FNahTest)()
        Assert.Equal(1, f.QuestionIndex)
        f.Close()

        ' All 27 questions of test 11 are stored as wrong, and this time the menu uses test 11
        ' itself.
        File.WriteAllText(Doc("nevedelnobody.txt"), String.Concat(Enumerable.Range(1, 27).Select(Function(q) "t11o" & q & ",")))
        f = Open(m, "Testing", "Test - only questions I did not know")
        Assert.Equal(11, f.nahTest)
        Assert.StartsWith("Law 1, test 11:", Ctl(f, "richTextBox1").Text)
        Assert.Equal({"End of the test. You have achieved from 27 questions these correct: 27"}, Answer(f, Function(q) False))
        Remove("nevedelnobody.txt")
    End Sub

    <Fact>
    Sub FirstAidIsTest36AndShowAnswerTellsTheLetter()
        Dim f = Open(Start(), "Testing", "Run test First aid (only Slovak)")
        Assert.Equal(36, f.nahTest)
        Assert.StartsWith("First aid 1, test 36:", Ctl(f, "richTextBox1").Text)
        ' button4 only tells the letter: the form does not move on or score, so QuestionIndex
        ' stays 1 and celkBod stays 0.
        Assert.Equal({"Correct answer for this question is B)"}, Press(f, "button4"))
        Assert.Equal(1, f.QuestionIndex)
        Assert.Equal(0, f.celkBod)
    End Sub
End Class
