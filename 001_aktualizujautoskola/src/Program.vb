Imports System.IO
Imports System.Net
Module Program


    'ZMEN AJ SELF VERZIU
    Public verzia = 7000

    Sub Main()
        Console.WriteLine("Updater The school of drive!")
        Try
            ' The first remote text file holds the base server address, and a slash is appended so
            ' file names can be joined directly onto it.
            Dim server As String = readRemote("http://updates.example/rserver.txt") & "/"

            ' The remote version text is only displayed and does not decide which file is
            ' downloaded.
            Dim version As String = readRemote(server & "verzia.txt")

            Console.WriteLine("There is the newest version on the server " & version)
            ' The file name comes from the local counter plus one, so 7000 becomes 7001 and the
            ' name is "aktualizujautoskola7001.exe".
            verzia += 1
            Dim subor As String = "aktualizujautoskola" + verzia.ToString + ".exe"
            Dim url As String = Nothing
            Dim objWeb As New System.Net.WebClient()

            url = server + subor


            System.Console.WriteLine("Downloading the file ""{0}"" z ""{1}"" ......." + ControlChars.Cr + ControlChars.Cr, subor, url)
            ' The file is saved in the application's own directory, which is the same path the
            ' launch step below builds.
            objWeb.DownloadFile(url, My.Application.Info.DirectoryPath + "/" + subor)
            ' Po uložení súboru vypíše že stiahnutie bolo úspešné
            System.Console.WriteLine("Successfully downloaded file ""{0}"" z ""{1}""", subor, url)
            System.Console.WriteLine("" + ControlChars.Cr + "Downloaded file saved in this directory:" + ControlChars.Cr + ControlChars.Tab + My.Application.Info.DirectoryPath)


            Dim spusti As String
            Dim argument As String
            spusti = My.Application.Info.DirectoryPath + "/" + subor
            argument = "none"
            ' Starts the downloaded program with the single argument "none" and does not wait for
            ' it to finish.
            System.Diagnostics.Process.Start(spusti, argument)


            Console.Write("Press any key to continue . . . ")
            Console.ReadKey(True)

        Catch ex As Exception

            ' Any failure while reading, downloading or launching ends here, and only its message
            ' is shown.
            Console.WriteLine(ex.Message)
            Console.Write("Press any key to continue . . . ")
            Console.ReadKey(True)

        End Try

    End Sub

    ''' <summary>
    ''' Reads the whole resource at addr as text, and both the reader and the web client are
    ''' disposed when it returns.
    ''' </summary>
    Function readRemote(ByVal addr As String)
        Using client As New WebClient()

            Using reader As New StreamReader(client.OpenRead(addr))

                Return reader.ReadToEnd()
            End Using
        End Using
    End Function

End Module
