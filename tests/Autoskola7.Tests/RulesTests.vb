''' <summary>The Module1 rules that the tests, courses and wrong answers rest on.</summary>
Public Class RulesTests
    Private ReadOnly moj As New Module1()

    <Fact>
    Sub VratTEOTSplitsEntriesIntoTestsAndQuestions()
        ' Empty and Nothing entries are skipped, so six entries give four numbers. Numbers with
        ' two digits are read whole on both sides of the o.
        Dim pole() As String = {"t1o5", "t12o5", "t1o15", "t36o27", "", Nothing}
        Assert.Equal(New Object() {1, 12, 1, 36}, moj.vratTEOT(pole, "te").ToArray())
        Assert.Equal(New Object() {5, 5, 15, 27}, moj.vratTEOT(pole, "ot").ToArray())
    End Sub

    <Fact>
    Sub KonsolidujOtazkyDropsRepeatsAndForgetsPast200()
        Assert.Equal("t1o1,t2o3,", moj.konsolidujOtazky("t1o1,t2o3,t1o1,"))
        ' A list of 200 entries comes back empty, not reduced to a single t1o1,.
        Assert.Equal("", moj.konsolidujOtazky(String.Concat(Enumerable.Repeat("t1o1,", 200))))
    End Sub

    <Fact>
    Sub ZistiNajpocetnejsiPicksTheMostFrequentTest()
        ' Test 12 appears three times and test 3 twice, so 12 wins. An empty list gives 1.
        Assert.Equal(12, moj.zistiNajpocetnejsi("t3o1,t12o2,t12o5,t3o4,t12o9,".Split(","c)))
        Assert.Equal(1, moj.zistiNajpocetnejsi("".Split(","c)))
        ' Test 36 (first aid) is never chosen: a random law test 1-35 instead.
        Dim n = moj.zistiNajpocetnejsi("t36o1,t36o2,t5o1,".Split(","c))
        Assert.InRange(n, 1, 35)
    End Sub

    <Fact>
    Sub PridajNevedeneAppendsToTheStoredWrongAnswers()
        Remove("nevedelrules.txt")
        ' With no file, t1o1, is returned, but it is not written anywhere. The two appends that
        ' follow therefore give just their own entries.
        Assert.Equal("t1o1,", moj.citajNevedel("rules"))
        moj.pridajNevedene("t2o3,", "rules")
        moj.pridajNevedene("t4o5,", "rules")
        Assert.Equal("t2o3,t4o5,", moj.citajNevedel("rules"))
    End Sub

    <Fact>
    Sub CoursesAreListedPerUserAndDeletedOneByOne()
        Remove("kurzyrules.txt", "kurzprvy.txt", "kurzdruhy.txt")
        moj.zapisPrihl("rules")
        ' The stored course comes back with one trailing space fewer than it was given.
        moj.pridajKurzy("prvy", "t1o1  t2o20  ", "rules")
        moj.pridajKurzy("druhy", "t3o3  ", "rules")
        Assert.Equal("prvy druhy ", moj.citajKurzy("rules"))
        Assert.Equal("t1o1  t2o20 ", moj.citajKurz("prvy"))
        ' Deleting a course removes its file and its name from the list. Deleting the last course
        ' also removes the list file.
        moj.zmazVybranyKurz("prvy")
        Assert.Equal("druhy ", moj.citajKurzy("rules"))
        Assert.False(File.Exists(Doc("kurzprvy.txt")))
        moj.zmazVybranyKurz("druhy")
        Assert.False(File.Exists(Doc("kurzyrules.txt")))
        Assert.False(File.Exists(Doc("kurzdruhy.txt")))
    End Sub
End Class
