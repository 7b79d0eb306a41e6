Imports System.Security
Imports System.IO
Imports Microsoft.VisualBasic

''' <summary>
''' Description of MainForm.
''' </summary>
Public Partial Class MainForm
    
    ''' <summary>
    ''' Shared flag that gates every child window opened from this menu. Each handler opens its form
    ''' only while the flag is 0 and then sets it to 1, so after one window is shown no other opens
    ''' until some code puts the flag back to 0. Because it is Shared, any form can read or reset it
    ''' without a reference to this one.
    ''' </summary>
    Public Shared okno As Short = 0
    ''' <summary>
    ''' Compared with the integer read from the server's verzia.txt. Any difference, higher or
    ''' lower, triggers the update notice: server text "7001" shows it, "7000" does not.
    ''' </summary>
    Public Shared verzia As Integer = 7000
    
    #Region "Constructor"
    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()
        	    
        ' Startup sequence: measure the screen, record nobody as the logged-in user, then read
        ' back the current user name and tidy that user's file of missed questions. A failure
        ' anywhere in these steps only shows a message box, and the form is still created.
        Try
        	Dim ktojeprihl As String
        	Dim cesta As String
        	
        	Dim moj As New Module1
            moj.ScreenResolution()
            moj.zapisNobody()
            
            ' The returned name becomes part of each per-user file name in MyDocuments, for
            ' example nevedel plus the name plus .txt.
            ktojeprihl = moj.readKtojeprihl()
            
            ' if the user already knows something, we will consolidate it:
            cesta = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "nevedel" + ktojeprihl + ".txt")
            ' Consolidation runs only when the missed-questions file exists. It reads the file,
            ' transforms the text, then overwrites the same file, in that order, so the old
            ' content is fully read before it is replaced.
            If (File.Exists(cesta)) Then
            	Dim staryobsah As String = moj.citajNevedel(ktojeprihl)
            	Dim novyobsah As String = moj.konsolidujOtazky(staryobsah)
            	moj.prepisNevedene(novyobsah, ktojeprihl)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        
    End Sub
    #End Region
    
    #Region "MenuItem Handlers"
    Sub PrihlásMaToolStripMenuItemClick(sender As Object, e As EventArgs)
    End Sub
    
    Sub TestToolStripMenuItemClick(sender As Object, e As EventArgs)
    	' The string passed to FNahTest selects which test set it runs; the other test handlers
    	' differ only in this string. The form object is built before the flag check, so its
    	' constructor runs on every click even when the flag keeps it hidden.
    	Dim fn As FNahTest = New FNahTest("znackynahodne")
		If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    
    ' this functions is executed at the start of the program
    Sub MainFormLoad(sender As Object, e As EventArgs)
    	Try
            Dim novaverzia As String = ""
            Dim moj As New Module1
            Dim zoServera As String = ""
            
            ' label1 starts hidden and is made visible only in the catch below, so it marks a
            ' failed exchange with the server, not a refused connection check.
            label1.Visible = False
            ' The checked text file holds the base address of the service. Every later request is
            ' built by plain string concatenation onto that address, so the version file and
            ' advertisement page are located relative to whatever the server returns.
            If moj.CheckForInternetConnection("http://www.quizserver.example/rserver.txt") = True Then
                ' put to variable zoServera url of webservice
                zoServera = moj.readRemote("http://www.quizserver.example/rserver.txt")
                novaverzia = moj.readRemote(zoServera+"/verzia.txt")
                ' Integer.Parse throws on text that is not a whole number, for example empty or
                ' padded content. The exception then lands in the catch, which shows label1 and
                ' the error text.
                If Integer.Parse(novaverzia) <> verzia Then
                	MsgBox("There is available newer edition of the program. Update automatically clicking to About program -> Update...")
                End If
                webBrowser1.Navigate(zoServera + "/reklama.php")
            Else
                ' The unreachable-server branch raises no exception, so label1 stays hidden here.
                MsgBox("Server on the internet is inaccessible. Try again later or contact support@quizserver.example")
            End If
        Catch serverexception As Exception
            label1.Visible = True
            MsgBox("Error in connection with server: " + serverexception.Message)
        End Try
        
    End Sub
    
    Sub VýukaToolStripMenuItemClick(sender As Object, e As EventArgs)
    	
    End Sub
    
    Sub InfoOProgrameAutoškola7ToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim moj As New Module1
        moj.showMessage("Created by www.quizserver.example" & vbCrLf & "This is freeware." & vbCrLf & "License FREEWARE.")
    End Sub
    
    Sub PošliReakciuToolStripMenuItemClick(sender As Object, e As EventArgs)
        Dim moj As New Module1
        moj.otvorWebStranku("http://miniaplikace.blueboard.cz/kniha/YOUR_GUESTBOOK_ID")
    End Sub
    
    Sub KtoJeAktuálnePrihlásenýToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Try
            Dim moj As New Module1
            

            ' Shows whatever name readKtojeprihl returns; after logging off, this is the name
            ' recorded by zapisNobody.
            moj.showMessage("Logged in user is " + moj.readKtojeprihl())


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    
    Sub PridaťNovéhoUžívateľaToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As FPridajPouziv = New FPridajPouziv
	    If okno = 0 Then
            fn.Show()
            okno = 1
        End If
    End Sub
    
    Sub ZmazaťUžívateľaToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As FPridajPouziv = New FPridajPouziv
	    If okno = 0 Then
            fn.Show()
            okno = 1
        End If
    End Sub
    
    Sub PrihlásenieNaSedenieToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As FPrihlasSedenie = New FPrihlasSedenie
	    If okno = 0 Then
            fn.Show()
            okno = 1
        End If
    End Sub
    
    Sub OdhlásenieZoSedeniaToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim moj As new Module1
    	' This is the same call the constructor makes at startup, so logging off returns the
    	' program to its startup user state.
    	moj.zapisNobody()
        moj.showMessage("User has been logged off. Setting up standard nobody.")
    End Sub
    
    Sub SpustiNáhodnýTestToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As FNahTest = New FNahTest("nahtest")
		If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    
    Sub TestLenOtázkyKtoréSomNevedelToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As FNahTest = New FNahTest("nevedenetest")
		If okno = 0 Then
	    	fn.Show()
		    okno = 1
		End If
    End Sub
    
    Sub SpustiTestZdravotnáPrípravaToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As FNahTest = New FNahTest("zdravotnatest")
		If okno = 0 Then
	    	fn.Show()
	    	okno = 1
		End If
    End Sub
    
    #Region "Submenus"
    Sub TestZákonyNáhodneToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As FNahTest = New FNahTest("zakonynahodne")
		If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    
    Sub TestDopravnéSituácieNáhodneToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As FNahTest = New FNahTest("krizovatkynahodne")
		If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    
    Sub TestZákonyKtoréSomNevedelToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As FNahTest = New FNahTest("zakonynevedel")
		If okno = 0 Then
	    	fn.Show()
		    okno = 1
		End If
    End Sub
    
    Sub TestDopravnéZnačkyKtoréSomNevedelToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As FNahTest = New FNahTest("znackynevedel")
		If okno = 0 Then
		    fn.Show()
		    okno = 1
		End If
    End Sub
    
    Sub TestDopravnéSituácieKtoréSomNevedelToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As FNahTest = New FNahTest("krizovatkynevedel")
		If okno = 0 Then
	    	fn.Show()
		    okno = 1
		End If
    End Sub
    
    Sub PrechádzaťVšetkyZákonyPostupneToolStripMenuItemClick(sender As Object, e As EventArgs)
    	' LearningForm takes a mode string naming the topic (laws, signs or crossroads) and the
    	' order (sequential, random, or only missed questions). The handlers below differ only in
    	' this string.
    	Dim fn As LearningForm = New LearningForm("zakonypostupne")
		If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    Sub PrechádzaťVšetkyZákonyNáhodneToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As LearningForm = New LearningForm("zakonynahodne")
		If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    	
    End Sub
    Sub PrechádzaťLenZákonyKtoréSomNevedelToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As LearningForm = New LearningForm("zakonynevedel")
		If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    Sub PrechádzaťVšetkyxZnačkyPostupneToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As LearningForm = New LearningForm("znackypostupne")
		If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    Sub PrechádzaťVšetkyZnačkyNáhodneToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As LearningForm = New LearningForm("znackynahodne")
		If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    Sub PrechádzaťLenZnačkyKtoréSomNevedelToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As LearningForm = New LearningForm("znackynevedel")
		If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    Sub PrechádzaťVšetkyKrižovatkyPostupneToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As LearningForm = New LearningForm("krizovatkypostupne")
		If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    Sub PrechádzaťVšetkyKrižovatkyNádhodneToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As LearningForm = New LearningForm("krizovatkynahodne")
		If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    Sub PrechádzaťLenKrižovatkyKtoréSomNevedelToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As LearningForm = New LearningForm("krizovatkynevedel")
		If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    #End Region
    
    Sub VytvorKurzToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As CourseCreateForm = New CourseCreateForm
    	If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    
    Sub SpustiKurzToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As CourseListForm = New CourseListForm
    	If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    
    Sub ZmažKurzToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As CourseListForm = New CourseListForm
    	If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    
    Sub KnihaJázdToolStripMenuItemClick(sender As Object, e As EventArgs)
    	Dim fn As FKnihaJazd = New FKnihaJazd
    	If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    
    Sub ZmazaťZapamätanéÚdajeUžívateľaToolStripMenuItemClick(sender As Object, e As EventArgs)
    	' Removes the stored data of the current user from MyDocuments: the drive log, the
    	' missed-questions file, every course file listed for the user, and finally the user's
    	' course list. Each path calls readKtojeprihl again instead of caching the name.
    	Dim cesta As String
		Dim jmenaKurzov() As String
		Dim jmenoKurzu As String
		Dim moj as New Module1
		Dim vstupnyobsah As String = ""
			   
		' delete file knihajazd
		cesta = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "kj" + moj.readKtojeprihl() + ".txt")
	    ' DeleteFile throws when the file is missing, so each delete is guarded by File.Exists.
	    ' Other I/O errors are not caught in this handler.
	    If (File.Exists(cesta)) Then
	        My.Computer.FileSystem.DeleteFile(cesta)
	    End If
		
		' delete file noidea
	    cesta = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "nevedel" + moj.readKtojeprihl() + ".txt")
	    If (File.Exists(cesta)) Then
	        My.Computer.FileSystem.DeleteFile(cesta)
	    End If
	    
	    ' delete files of courses of user
	    vstupnyobsah = moj.citajKurzy(moj.readKtojeprihl())
	    
		' Names are separated by single spaces: "a b" yields kurza.txt and kurzb.txt. An empty
		' list yields one empty name, giving kurz.txt. Two spaces in a row also produce an empty
		' entry.
		jmenaKurzov = vstupnyobsah.Split(" "c)
		For Each jmenoKurzu In jmenaKurzov
	    	cesta = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "kurz" + jmenoKurzu + ".txt")
	    	If (File.Exists(cesta)) Then
	        	My.Computer.FileSystem.DeleteFile(cesta)
	    	End If
		Next
		
		' delete basic file kurzy
	 	cesta = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "kurzy" + moj.readKtojeprihl() + ".txt")
	    If (File.Exists(cesta)) Then
	        My.Computer.FileSystem.DeleteFile(cesta)
	    End If
	    
		' Shown after all deletions succeed; an exception above skips it.
		MsgBox("Try run of remebered files.")
    End Sub
    
    Sub NájdiReťazecToolStripMenuItemClick(sender As Object, e As EventArgs)
    	' Follows the same single-window pattern as the other handlers, gated by okno.
    	Dim fn As FNajdiRetazec = New FNajdiRetazec
    	If okno = 0 Then
        	fn.Show()
        	okno = 1
        End If
    End Sub
    
    Sub WebBrowser1DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs)
    	
	End Sub
	
	Sub AktualizujNaNajnovšiuVerziuZInternetuToolStripMenuItemClick(sender As Object, e As EventArgs)
		' DirectoryPath is the folder of the running executable, so the updater must sit beside
		' it. It is started with the argument "none". Process.Start throws if the file cannot be
		' launched, and nothing here catches that.
		Dim filePath = My.Application.Info.DirectoryPath
		' you have to put there as a name of executable file without quotes such as filePath
		Dim argument = "none"
		Process.Start( filePath + "/aktualizujautoskola.exe" , argument )
	End Sub
	
    #End Region
    
End Class
