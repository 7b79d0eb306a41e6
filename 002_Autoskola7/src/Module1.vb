Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

Public Class Module1
    ''' <summary>
    ''' Each byte of the hash becomes two lowercase hex digits, so an MD5 result is always a
    ''' 32-character string; the same input text always gives the same string because it is encoded
    ''' as UTF-8 first.
    ''' </summary>
    Public Function GetMd5Hash(md5Hash As MD5, input As String) As String

        ' Convert the input string to a byte array and compute the hash. 
        Dim data As Byte() = md5Hash.ComputeHash(Encoding.UTF8.GetBytes(input))

        ' Create a new Stringbuilder to collect the bytes 
        ' and create a string.
        Dim sBuilder As New StringBuilder()

        Dim i As Integer
        ' Loop through each byte of the hashed data  
        ' and format each one as a hexadecimal string. 
        For i = 0 To data.Length - 1
            ' "x2" pads to two digits, so byte 10 gives "0a" rather than "a", keeping every byte
            ' the same width.
            sBuilder.Append(data(i).ToString("x2"))
        Next


        ' Return the hexadecimal string. 
        Return sBuilder.ToString()

    End Function
    ''' <summary>
    ''' The MD5 instance lives only for this call: Using disposes it after GetMd5Hash has returned
    ''' its string.
    ''' </summary>
    Public Function vratMD5(retazec As String) As String
        Using md5Hash As MD5 = MD5.Create()
            Return GetMd5Hash(md5Hash, retazec)
        End Using
    End Function

    ''' <summary>
    ''' ktojeprihl.txt in Documents holds the name of the signed-in user; writing "nobody"
    ''' overwrites it (append is False), and readKtojeprihl later returns that exact text.
    ''' </summary>
    Public Function zapisNobody()
        Try
            Dim filepath As String
            filepath = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "ktojeprihl.txt")
            My.Computer.FileSystem.WriteAllText(filepath, "nobody", False)
        Catch ex As Exception
            ' Any I/O failure reaches the caller instead of being shown here, unlike the question
            ' and course helpers further down, which show a message box.
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Each user has one file named "uziv" plus the user name plus ".txt", whose whole content is
    ''' the given text; calling again replaces the earlier content.
    ''' </summary>
    Public Function zapisUziv(uzivatel As String, heslo As String)
        Try
            Dim filepath As String
            filepath = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "uziv" & uzivatel & ".txt")
            My.Computer.FileSystem.WriteAllText(filepath, heslo, False)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Overwrites the signed-in user marker shared with zapisNobody and readKtojeprihl;
    ''' zmazVybranyKurz reads it back to build the per-user course file name.
    ''' </summary>
    Public Function zapisPrihl(uzivatel As String)
        Try
            Dim filepath As String
            filepath = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "ktojeprihl.txt")
            My.Computer.FileSystem.WriteAllText(filepath, uzivatel, False)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Removes the per-user file written by zapisUziv; if it is missing, the exception from
    ''' DeleteFile reaches the caller.
    ''' </summary>
    Public Function vymazUziv(uzivatel As String)
        Try
            Dim filepath As String
            filepath = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "uziv" & uzivatel & ".txt")
            My.Computer.FileSystem.DeleteFile(filepath)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Builds the same file name as zapisUziv, joined with "/" instead of Path.Combine, and returns
    ''' the file content unchanged.
    ''' </summary>
    Public Function readUzivHeslo(uziv As String) As String
        Try
            Dim obsah As String
            obsah = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/uziv" & uziv & ".txt")
            Return obsah
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function readKtojeprihl() As String
        Try
            Dim obsah As String
            obsah = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/ktojeprihl.txt")
            Return obsah
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Both sides of Or are checked, so 1024x576 fails because its height is under 600, and the
    ''' program ends with exit code -1 after the message box is closed.
    ''' </summary>
    Public Function ScreenResolution()

        Dim screenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim screenHeight As Integer = Screen.PrimaryScreen.Bounds.Height

        If (screenWidth < 800 Or screenHeight < 600) Then
            showMessage("You need device with resolution minimum 800x600 pixels.")
            Environment.Exit(-1)
        End If
    End Function

    Public Function showMessage(msg As String)
        ' The dialog offers OK and Cancel, but the result is discarded, so both buttons behave the
        ' same.
        MessageBox.Show(msg, "Message", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
    End Function

    ''' <summary>
    ''' The whole response body is read into one string; StreamReader detects a byte-order mark and
    ''' otherwise decodes as UTF-8.
    ''' </summary>
    Public Function readRemote(addr As String) As String
        Using wc As New WebClient
            Using sr As New StreamReader(wc.OpenRead(addr))
                Return sr.ReadToEnd()
            End Using
        End Using

    End Function
    Public Function GenRandomInt(ByVal min As Integer, ByVal max As Integer) As Integer
        ' The Static local keeps one Random for this object across calls, so rapid calls don't
        ' reseed and repeat the same value.
        Static Generator As System.Random = New System.Random()
        ' Random.Next excludes its upper bound, so max + 1 makes the range inclusive:
        ' GenRandomInt(1, 35) can return 1 through 35. A max of Int32.MaxValue overflows here.
        Return Generator.Next(min, max + 1)
    End Function

    Public Function citajOt(otazka As Short, test As Short)
        Try
            Dim otaz As String
            ' Question text comes from a file named by test and question number, for example test
            ' 2, question 15 reads data/otazkytxt/t2o15.txt; on error a message box is shown and
            ' the function returns Nothing.
            otaz = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "/data/otazkytxt/t" & test.ToString & "o" & otazka.ToString & ".txt")
            Return otaz
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function citajOd(otazka As Short, test As Short)
        Try
            Dim odp As String
            ' One file per test holds all answers separated by commas, for example
            ' data/odptxt/t2d.txt.
            odp = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "/data/odptxt/t" & test.ToString & "d" & ".txt")
            Dim odpovede() As String = odp.Split(New Char() {","c})
            ' Question numbers start at 1, so question 3 returns the third entry (index 2); a
            ' number past the last entry throws, is shown, and Nothing is returned.
            Return odpovede(otazka - 1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The file holds comma-terminated items such as "t1o5,"; a user with no file gets "t1o1,", so
    ''' callers always receive at least one item.
    ''' </summary>
    Public Function citajNevedel(uzivatel As String) As String
        Try
            If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/nevedel" & uzivatel & ".txt") Then
                Dim obsah As String
                obsah = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/nevedel" & uzivatel & ".txt")
                Return obsah
            Else
                Return "t1o1,"
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Public Function sendPostRequest(ByVal addr As String, ByVal postData As String)
        Try
            Dim request As WebRequest = System.Net.WebRequest.Create(addr)
            ' nastavime POST poziadavku
            request.Method = "POST"
            ' musime zakodovat postData, ktore budeme odosielat
            Dim byteArray As Byte() = Text.Encoding.UTF8.GetBytes(postData)
            ' zadefinujeme typ obsahu
            request.ContentType = "application/x-www-form-urlencoded"
            ' nastavime velkost dat, ktore sa budu posielat
            request.ContentLength = byteArray.Length
            ' do stream nahande zadane byte[] pole(POST data). Toto je POST
            Using dataStream As Stream = request.GetRequestStream()
                dataStream.Write(byteArray, 0, byteArray.Length)
            End Using
            ' Sem je odpoved zavolana vratenym textom
            Using response As WebResponse = request.GetResponse()
                ' Otvrime poskytnuty stream
                Using readStream As New StreamReader(response.GetResponseStream())
                    Dim ResponseFromServer As String = readStream.ReadToEnd()
                    ' The server reply only goes to the console; the function returns nothing from
                    ' it.
                    Console.WriteLine(ResponseFromServer)
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' New text is appended with no separator added, so the caller supplies the trailing comma of
    ''' each item; a missing file is created with just the new text.
    ''' </summary>
    Public Function pridajNevedene(retazec As String, uzivatel As String)
        Try
            If Not System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/nevedel" & uzivatel & ".txt") Then
                Dim path As String
                path = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/nevedel" & uzivatel & ".txt"
                My.Computer.FileSystem.WriteAllText(path, retazec, False)
            Else
                Dim nevedela As String
                Dim path As String
                nevedela = citajNevedel(uzivatel)
                nevedela = nevedela & retazec
                path = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/nevedel" & uzivatel & ".txt"
                My.Computer.FileSystem.WriteAllText(path, nevedela, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    Public Function citajKurzy(uzivatel As String) As String
        Try
            ' A user with no course list gets an empty string rather than an error.
            If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/kurzy" & uzivatel & ".txt") Then
                Dim obsah As String
                obsah = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/kurzy" & uzivatel & ".txt")
                Return obsah
            Else
                Return ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    Public Function citajKurz(kurz As String)
        Try
            If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/kurz" & kurz & ".txt") Then
                Dim obsah As String
                obsah = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/kurz" & kurz & ".txt")
                Return obsah
            Else
                Return ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' The per-user course list holds trimmed names, each followed by one space, and each course's
    ''' question list sits in its own file; an existing course file of the same name is overwritten.
    ''' </summary>
    Public Function pridajKurzy(nazovKurzu As String, pridaneOtazky As String, uzivatel As String)
        Try
            If Not System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/kurzy" & uzivatel & ".txt") Then
                Dim cesta As String
                cesta = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/kurzy" & uzivatel & ".txt"
                My.Computer.FileSystem.WriteAllText(cesta, nazovKurzu.Trim & " ", False)
            Else
                Dim tmp As String
                Dim cesta As String
                tmp = citajKurzy(uzivatel)
                tmp = tmp & nazovKurzu.Trim & " "
                cesta = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/kurzy" & uzivatel & ".txt"
                My.Computer.FileSystem.WriteAllText(cesta, tmp, False)
            End If
            Dim filepath As String
            filepath = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/kurz" & nazovKurzu & ".txt"
            My.Computer.FileSystem.WriteAllText(filepath, pridaneOtazky.Trim & " ", False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function loadPicFromNet(url As String)
        Dim wc As WebClient = New WebClient()
        ' The MemoryStream is not disposed, which GDI+ requires while an image read from a stream
        ' is in use.
        Dim pic As Bitmap = Image.FromStream(New MemoryStream(wc.DownloadData(url)))
        Return pic
    End Function


    ''' <summary>
    ''' Splitting "t1o1,t2o3,t1o1," gives three items and a trailing empty piece; the loop stops
    ''' before the last piece and keeps first occurrences in order, giving "t1o1,t2o3,".
    ''' </summary>
    Public Function konsolidujOtazky(otazky As String) As String
        Dim poleOdpovedi() As String = otazky.Split(New Char() {","c})
        If poleOdpovedi.Length = 0 Then
            Return ""
        End If
        Dim arrList = New ArrayList
        Dim i As Integer
        Dim pom As String
        For i = 0 To poleOdpovedi.Length - 2
            If Not arrList.Contains(poleOdpovedi(i)) Then
                arrList.Add(poleOdpovedi(i))
                ' pom starts as Nothing, so when no item is added the function returns Nothing
                ' rather than "".
                pom = pom & poleOdpovedi(i) & ","
            End If
        Next
        ' The count includes the trailing empty piece: 200 items plus it make 201 pieces and the
        ' result is cleared to "", while 199 items are kept.
        If poleOdpovedi.Length > 200 Then
            pom = ""
        End If
        Return pom
    End Function


    ''' <summary>
    ''' Unlike pridajNevedene, replaces the whole file with the given text.
    ''' </summary>
    Public Function prepisNevedene(retazec As String, uzivatel As String)
        Try
            Dim path As String
            path = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/nevedel" & uzivatel & ".txt"
            My.Computer.FileSystem.WriteAllText(path, retazec, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Items look like "t12o3": one or two digits after the first character give the test number,
    ''' and the digits after "o" give the question number. Empty items are skipped, and a non-empty
    ''' item shorter than three characters throws.
    ''' </summary>
    Public Function vratTEOT(pole As System.Array, co As String) As ArrayList
        Dim prvy As New ArrayList
        Dim druhy As New ArrayList
        Dim vraciam As ArrayList
        For Each item As String In pole
            If Not item = "" Then
                If Char.IsDigit(item.Chars(1)) And Char.IsDigit(item.Chars(2)) Then
                    Dim pom As String
                    pom = ""
                    pom = pom & item.Chars(1) & item.Chars(2)
                    prvy.Add(Int32.Parse(pom))
                End If
                If Char.IsDigit(item.Chars(1)) And Char.IsDigit(item.Chars(2)) = False Then
                    Dim pom As String
                    pom = ""
                    pom = pom & item.Chars(1)
                    prvy.Add(Int32.Parse(pom))
                End If
                ' For length 4, for example "t1o5", the question number is the single character at
                ' index 3, giving 5.
                If item.Length = 4 And Not item.Length = 5 And Not item.Length = 6 Then
                    If Char.IsDigit(item.Chars(3)) Then
                        Dim pom As String
                        pom = ""
                        pom = pom & item.Chars(3)
                        druhy.Add(Int32.Parse(pom))
                    End If
                End If
                ' For length 5 the split point varies: "t1o15" has digits at indexes 3 and 4,
                ' giving 15, while "t12o5" has "o" at index 3, giving 5.
                If item.Length = 5 And Not item.Length = 6 And Not item.Length = 4 Then
                    If Char.IsDigit(item.Chars(4)) And Char.IsDigit(item.Chars(3)) = False Then
                        Dim pom As String
                        pom = ""
                        pom = pom & item.Chars(4)
                        druhy.Add(Int32.Parse(pom))
                    End If
                    If Char.IsDigit(item.Chars(4)) And Char.IsDigit(item.Chars(3)) Then
                        Dim pom As String
                        pom = ""
                        pom = pom & item.Chars(3) & item.Chars(4)
                        druhy.Add(Int32.Parse(pom))
                    End If
                End If
                ' Length 6 means two digits on both sides, as in "t12o15", which gives 15; longer
                ' items add only a test number, so the two lists line up only when every item
                ' gives both numbers.
                If item.Length = 6 And Not item.Length = 4 And Not item.Length = 5 Then
                    If Char.IsDigit(item.Chars(5)) And Char.IsDigit(item.Chars(4)) Then
                        Dim pom As String
                        pom = ""
                        pom = pom & item.Chars(4) & item.Chars(5)
                        druhy.Add(Int32.Parse(pom))
                    End If
                End If
            End If
        Next

        ' "te" returns test numbers, "ot" returns question numbers; any other value returns
        ' Nothing.
        If co = "te" Then
            vraciam = prvy
        Else
            If co = "ot" Then
                vraciam = druhy
            Else
                'chyba
            End If
        End If
        Return vraciam

    End Function

    ''' <summary>
    ''' Returns the test number that occurs most often in a split item list; like konsolidujOtazky,
    ''' the last piece is skipped as the empty one after the trailing comma.
    ''' </summary>
    Public Function zistiNajpocetnejsi(pole As System.Array) As Integer

        Dim pocet As Integer
        Dim retazec2 As ArrayList = New ArrayList
        If pole.Length = 0 Then
            ' A list with one piece never enters the counting loops and returns 1, whereas an
            ' empty array gets a random test from 1 to 35.
            Return GenRandomInt(1, 35)
        End If
        Dim i As Integer
        For i = 0 To pole.Length - 2
            If Char.IsDigit(pole(i).Chars(1)) And Char.IsDigit(pole(i).Chars(2)) Then
                Dim pom As String
                pom = ""
                pom = pom & pole(i).Chars(1) & pole(i).Chars(2)
                retazec2.Add(Int32.Parse(pom))
            End If
            If Char.IsDigit(pole(i).Chars(1)) And Char.IsDigit(pole(i).Chars(2)) = False Then
                Dim pom As String
                pom = ""
                pom = pom & pole(i).Chars(1)
                retazec2.Add(Int32.Parse(pom))
            End If
        Next
        retazec2.Sort()
        Dim arrList As New ArrayList
        Dim j As Integer
        ' After sorting, arrList(j) is how often retazec2(j) occurs; the nested loop counts every
        ' element, so it takes time proportional to the square of the count.
        For j = 0 To retazec2.Count - 1
            Dim k As Integer = 0
            For k = 0 To retazec2.Count - 1
                If retazec2(j) = retazec2(k) Then
                    pocet = pocet + 1
                End If
            Next
            arrList.Add(pocet)
            pocet = 0
        Next
        Dim Preusporiadane As New ArrayList
        Dim u As Integer
        For u = 0 To retazec2.Count - 1
            Preusporiadane.Add(arrList(u))
        Next
        ' The sorted copy of the counts has the largest count last; that maximum is then looked
        ' for in the original order.
        Preusporiadane.Sort()
        Dim maxst As Integer
        maxst = 1
        Dim z As Integer
        ' retazec2 is sorted ascending, so ties go to the smaller test: from
        ' "t2o1,t5o3,t2o7,t5o9," tests 2 and 5 both occur twice and 2 is returned.
        For z = 0 To retazec2.Count - 1
            If arrList(z) = Preusporiadane(retazec2.Count - 1) Then
                ' Test 36 is never returned as the most frequent; a random test from 1 to 35 is
                ' returned instead.
                If retazec2(z) = 36 Then
                    Return GenRandomInt(1, 35)
                Else
                    Return CInt(retazec2(z))
                End If
            End If
        Next
        Return 1
    End Function

    Public Function killProccess()
        Dim pName As String = "NameOfProcessAsString"
        Dim procs As Process() = Process.GetProcessesByName(pName)
        Try
            If procs.Length > 0 Then
                Dim p As Process
                ' An exception from Kill stops the loop, so processes after the failing one are
                ' left running and only the message is shown.
                For Each p In procs
                    If Not p Is Nothing Then
                        p.Kill()
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function otvorWebStranku(url As String)
        ' Mono's Process.Start does not hand a web address on to xdg-open, so there it is called directly.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", url)
        Else
            ' Process.Start throws when nothing is registered to open the address, and that
            ' exception is not caught here.
            Process.Start(url)
        End If
    End Function

    Public Function linky()


    End Function
    Public Function CheckForInternetConnection(httpurl As String) As Boolean
        Try
            ' The address counts as reachable once a response stream opens; the body is not read,
            ' and disposing the stream closes the connection.
            Using client = New WebClient()
                Using stream = client.OpenRead(httpurl)
                    Return True
                End Using
            End Using
        Catch
            ' Any failure, including a bad address, gives False, so False does not separate
            ' "offline" from "wrong URL".
            Return False
        End Try
    End Function

    Public Function zmazVybranyKurz(menoKurzu As String)
        Try
            Dim cesta As String
            Dim kurz As String
            Dim obsah As String
            Dim rozdeleneKurzy() As String
            ' The course list belongs to the user named in ktojeprihl.txt; trimming drops the
            ' trailing space so Split gives no empty last name.
            kurz = citajKurzy(readKtojeprihl()).Trim()
            rozdeleneKurzy = kurz.Split(New Char() {" "c})
            Dim list As ArrayList = New ArrayList(rozdeleneKurzy)
            ' ArrayList.Remove deletes only the first matching name, so a name listed twice keeps
            ' one entry.
            list.Remove(menoKurzu)
            obsah = ""
            ' When the removed course was the only one, both its question file and the user's
            ' course list file are deleted.
            If list.Count = 0 Then
                cesta = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "kurz" & menoKurzu & ".txt")
                If System.IO.File.Exists(cesta) Then
                    My.Computer.FileSystem.DeleteFile(cesta)
                End If
                ' With no list file, citajKurzy returns "", Split gives one empty entry, and the
                ' Else branch runs instead: it deletes the course file and writes a single space
                ' as the list.
                cesta = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "kurzy" & readKtojeprihl() & ".txt")
                If System.IO.File.Exists(cesta) Then
                    My.Computer.FileSystem.DeleteFile(cesta)
                End If
            Else
                cesta = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "kurz" & menoKurzu & ".txt")
                If System.IO.File.Exists(cesta) Then
                    My.Computer.FileSystem.DeleteFile(cesta)
                End If
                ' The list file is rewritten on every pass; the last write holds all remaining
                ' names, each followed by a space.
                For Each item As String In list
                    obsah = obsah & item & " "
                    cesta = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "kurzy" & readKtojeprihl() & ".txt")
                    My.Computer.FileSystem.WriteAllText(cesta, obsah, False)

                Next

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ulozKnihuJazd(ktojeprihl As String, pridalText As String)
        Dim zaznamy As String = ""
        Try
            If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/kj" & ktojeprihl & ".txt") Then
                zaznamy = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/kj" & ktojeprihl & ".txt")
            End If
            ' The outer Trim drops the leading line break when the log is empty, so the first
            ' entry starts the file; later entries each go on a new line.
            zaznamy = (zaznamy & vbCrLf & pridalText.Trim()).Trim()
            Dim cesta As String
            cesta = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "kj" & ktojeprihl & ".txt")
            My.Computer.FileSystem.WriteAllText(cesta, "", False)
            My.Computer.FileSystem.WriteAllText(cesta, zaznamy, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' cohladam is a regular expression, not literal text, and matches anywhere in the string:
    ''' "t1o5" also matches inside "t1o50,". An invalid pattern throws and is not caught here.
    ''' </summary>
    Public Function najdeneCiNie(cohladam As String, kdehladam As String) As Boolean
        Dim r As Regex = New Regex(cohladam)
        For Each m As Match In r.Matches(kdehladam)
            ' Returning on the first match stops the search as soon as one occurrence is found.
            Return True
        Next
        Return False

    End Function

    ''' <summary>
    ''' A folder named "MyApp" is created on the Desktop only when missing; lack of permission is
    ''' ignored silently, while other exceptions reach the caller.
    ''' </summary>
    Public Function vytvorAdresar()
        Dim path As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
        Dim folderName As String = "MyApp"

        ' combine folder path with folder name
        Dim fullFolderPath As String = System.IO.Path.Combine(path, folderName)

        ' create folder if not exist
        If (Not System.IO.Directory.Exists(fullFolderPath)) Then

            Try

                System.IO.Directory.CreateDirectory(fullFolderPath)
            Catch ex As UnauthorizedAccessException
            End Try
        End If


    End Function


End Class
