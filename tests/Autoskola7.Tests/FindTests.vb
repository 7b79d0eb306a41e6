''' <summary>Log in > Find string, and the consolidation MainForm does at start.</summary>
Public Class FindTests
    <Fact>
    Sub FindListsEveryHitAndOpensOneWithItsAnswer()
        Click(Start(), "Log in", "Find string")
        Dim f = Opened(Of FNajdiRetazec)()
        Ctl(f, "textBox1").Text = "Crossing 27|First aid 27"
        Press(f, "button1")
        Dim list = CType(Ctl(f, "listBox1"), ListBox)
        ' There is one hit per test: question 27 is "Crossing 27" in tests 1 to 35 and "First aid
        ' 27" in test 36.
        Assert.Equal(36, list.Items.Count)
        Assert.Equal({"t1o27", "t2o27", "t3o27"}, list.Items.Cast(Of String).Take(3))
        Assert.Equal("t36o27", list.Items(35))
        list.SelectedIndex = 2
        ' The handler is called directly, with index 2 (t3o27) selected.
        f.ListBox1MouseDoubleClick(list, Nothing)
        Dim hit = Opened(Of LearningForm)()
        Assert.Equal("Searching for the word: Crossing 27|First aid 27", hit.Text)
        Assert.Equal("Crossing 27, test 3: A) yes B) no C) maybe Answer: A)", Ctl(hit, "richTextBox1").Text)
    End Sub

    <Fact>
    Sub StartConsolidatesTheStoredWrongAnswers()
        ' At start MainForm consolidates the logged-in user's wrong answers, here for nobody. It
        ' drops repeats and keeps the order in which each entry first appears.
        File.WriteAllText(Doc("nevedelnobody.txt"), "t1o1,t2o2,t1o1,t2o2,t3o3,")
        Start()
        Assert.Equal("t1o1,t2o2,t3o3,", File.ReadAllText(Doc("nevedelnobody.txt")))
        Remove("nevedelnobody.txt")
    End Sub
End Class
