''' <summary>The Log in menu's jobs and About > Info, through MainForm's own menu.</summary>
Public Class UserTests
    ''' <summary>
    ''' Opens "Add new user", fills in the name and password, and presses button1. It then closes
    ''' the form and returns the messages from that press.
    ''' </summary>
    Private Function AddUser(m As MainForm, name As String, pwd As String) As List(Of String)
        Click(m, "Log in", "Add new user")
        Dim f = Opened(Of FPridajPouziv)()
        Ctl(f, "textBox1").Text = name
        Ctl(f, "textBox2").Text = pwd
        Dim shown = Press(f, "button1")
        f.Close()
        Return shown
    End Function

    ''' <summary>
    ''' Opens "Log me to session", fills in the name and password, and returns the messages from
    ''' button1.
    ''' </summary>
    Private Function LogIn(m As MainForm, name As String, pwd As String) As List(Of String)
        Click(m, "Log in", "Log me to session")
        Dim f = Opened(Of FPrihlasSedenie)()
        Ctl(f, "textBox1").Text = name
        Ctl(f, "textBox2").Text = pwd
        Dim shown = Press(f, "button1")
        f.Close()
        Return shown
    End Function

    <Fact>
    Sub AddUserStoresTheHashedPasswordAndRefusesBadOrTakenNames()
        Remove("uzivjana.txt")
        Dim m = Start()
        Assert.Contains("jana", AddUser(m, "jana", "heslo")(0))
        ' The user file holds only the hash, which equals vratMD5 of the same password.
        Assert.Equal(New Module1().vratMD5("heslo"), File.ReadAllText(Doc("uzivjana.txt")))
        ' Adding the taken name again is refused, and the first hash stays in the file.
        Assert.Contains("already exists", AddUser(m, "jana", "ine")(0))
        Assert.Equal(New Module1().vratMD5("heslo"), File.ReadAllText(Doc("uzivjana.txt")))
        Assert.Contains("A-Z a-z 0-9", AddUser(m, "ja na", "x")(0))
        ' A name with a space, or an empty name, is refused before any file is written.
        Assert.Contains("A-Z a-z 0-9", AddUser(m, "", "x")(0))
        Assert.False(File.Exists(Doc("uzivja na.txt")))
        Assert.False(File.Exists(Doc("uziv.txt")))
    End Sub

    <Fact>
    Sub DeleteUserRemovesTheUserAndReportsAnUnknownOne()
        Remove("uzivpeter.txt")
        Dim m = Start()
        AddUser(m, "peter", "p")
        Click(m, "Log in", "Delete user")
        ' "Delete user" opens the same FPridajPouziv form, and its button2 does the deleting.
        Dim f = Opened(Of FPridajPouziv)()
        Ctl(f, "textBox1").Text = "peter"
        Assert.Contains("deleted", Press(f, "button2")(0))
        Assert.False(File.Exists(Doc("uzivpeter.txt")))
        ' Deleting the same user again fails, and the message names the missing user file.
        Assert.Contains("uzivpeter.txt", Press(f, "button2")(0))
        f.Close()
    End Sub

    <Fact>
    Sub LogInNeedsTheRightPassword()
        Remove("uzivmisa.txt")
        Dim m = Start()
        AddUser(m, "misa", "tajne")
        Assert.Contains("Wrong password", LogIn(m, "misa", "zle")(0))
        ' A wrong password leaves ktojeprihl.txt set to nobody.
        Assert.Equal("nobody", File.ReadAllText(Doc("ktojeprihl.txt")))
        ' A name with no user file makes the form show an error message, and nobody stays logged
        ' in.
        Assert.NotEmpty(LogIn(m, "nikto", "tajne"))
        Assert.Equal("nobody", File.ReadAllText(Doc("ktojeprihl.txt")))
        Assert.Contains("misa", LogIn(m, "misa", "tajne")(0))
        ' The right password writes the user's name to ktojeprihl.txt.
        Assert.Equal("misa", File.ReadAllText(Doc("ktojeprihl.txt")))
    End Sub

    <Fact>
    Sub WhoIsLoggedInAndLogOut()
        Dim m = Start()
        ' Writing ktojeprihl.txt directly logs this user in, with no password needed.
        Call New Module1().zapisPrihl("eva")
        Assert.Equal("Logged in user is eva", Click(m, "Log in", "Who is logged in")(0))
        ' Logging out makes the logged-in user nobody again.
        Assert.Contains("logged off", Click(m, "Log in", "Log out of session")(0))
        Assert.Equal("Logged in user is nobody", Click(m, "Log in", "Who is logged in")(0))
    End Sub

    <Fact>
    Sub DrivesBookIsSavedAndShownAgain()
        Dim m = Start()
        ' The book is stored as kj<user>.txt, so it belongs to the user written here.
        Call New Module1().zapisPrihl("kniha")
        Remove("kjkniha.txt")
        Click(m, "Course", "Drives' book")
        Dim f = Opened(Of FKnihaJazd)()
        ' With no book file, the box showing the book stays empty.
        Assert.Equal("", Ctl(f, "textBox1").Text)
        Ctl(f, "textBox2").Text = "1.3. Bratislava 40 km"
        Assert.Contains("saved", Press(f, "button1")(0))
        f.Close()
        ' Closing the window resets MainForm.okno to 0.
        Assert.Equal(0, MainForm.okno)
        Click(m, "Course", "Drives' book")
        f = Opened(Of FKnihaJazd)()
        Assert.Equal("1.3. Bratislava 40 km", Ctl(f, "textBox1").Text)
        ' A new entry is added to the book: the earlier ones stay.
        Ctl(f, "textBox2").Text = "2.3. Trnava 25 km"
        Press(f, "button1")
        Dim both = "1.3. Bratislava 40 km" & vbCrLf & "2.3. Trnava 25 km"
        ' Entries are joined by CRLF, with no line break after the last one.
        Assert.Equal(both, File.ReadAllText(Doc("kjkniha.txt")))
        Assert.Equal(both, Ctl(f, "textBox1").Text)
    End Sub

    <Fact>
    Sub DeleteRememberedDataRemovesBookWrongAnswersAndCourses()
        Dim m = Start()
        Dim moj As New Module1()
        moj.zapisPrihl("zuza")
        ' A book, a wrong answer and a course are set up for the user, so the menu item has each
        ' kind of file to delete.
        moj.ulozKnihuJazd("zuza", "jazda")
        moj.pridajNevedene("t2o3,", "zuza")
        moj.pridajKurzy("zuzakurz", "t1o1 ", "zuza")
        Click(m, "Log in", "Delete remembered data of user")
        ' All four files must go: the book, the wrong answers, the course list and the course it
        ' names.
        For Each n In {"kjzuza.txt", "nevedelzuza.txt", "kurzyzuza.txt", "kurzzuzakurz.txt"}
            Assert.False(File.Exists(Doc(n)), n)
        Next
    End Sub

    <Fact>
    Sub InfoAboutProgram()
        ' Info about the program shows one message, and it mentions freeware.
        Assert.Contains("freeware", Click(Start(), "About program", "Info about program")(0))
    End Sub
End Class
