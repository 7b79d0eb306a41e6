Partial Class MainForm
  Inherits System.Windows.Forms.Form
  
  Private components As ComponentModel.IContainer
  
  ''' <summary>
  ''' Disposes resources used by the form.
  ''' </summary>
  ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
  Protected Overrides Sub Dispose(disposing As Boolean)
    If disposing Then
      If components IsNot Nothing Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub
  
  ''' <summary>
  ''' This method is required for Windows Forms designer support.
  ''' Do not change the method contents inside the source code editor. The Forms designer might
  ''' not be able to load this method if it was changed manually.
  ''' </summary>
  Private Sub InitializeComponent()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
      Me.menuStrip1 = New System.Windows.Forms.MenuStrip()
      Me.prihlásMaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.prihlásenieNaSedenieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.odhlásenieZoSedeniaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.ktoJeAktuálnePrihlásenýToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.pridaťNovéhoUžívateľaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.zmazaťUžívateľaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.zmazaťZapamätanéÚdajeUžívateľaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.pošliReakciuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.nájdiReťazecToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.výukaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.zákonyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.prechádzaťVšetkyZákonyPostupneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.prechádzaťVšetkyZákonyNáhodneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.prechádzaťLenZákonyKtoréSomNevedelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.dopravnéZnačkyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.prechádzaťVšetkyxZnačkyPostupneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.prechádzaťVšetkyZnačkyNáhodneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.prechádzaťLenZnačkyKtoréSomNevedelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.križovatkyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.prechádzaťVšetkyKrižovatkyPostupneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.prechádzaťVšetkyKrižovatkyNádhodneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.prechádzaťLenKrižovatkyKtoréSomNevedelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.testovanieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.zákonyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
      Me.testZákonyNáhodneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.testZákonyKtoréSomNevedelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.dopravnéZnačkyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
      Me.testToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.testDopravnéZnačkyKtoréSomNevedelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.dopravnéSituáciekrižovatkyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.testDopravnéSituácieNáhodneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.testDopravnéSituácieKtoréSomNevedelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.testLenOtázkyKtoréSomNevedelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.spustiNáhodnýTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.spustiTestZdravotnáPrípravaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.kurzToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.vytvorKurzToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.spustiKurzToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.zmažKurzToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.knihaJázdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.oProgrameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.infoOProgrameAutoškola7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.aktualizujNaNajnovšiuVerziuZInternetuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.label1 = New System.Windows.Forms.Label()
      Me.webBrowser1 = New System.Windows.Forms.WebBrowser()
      Me.menuStrip1.SuspendLayout
      Me.SuspendLayout
      '
      'menuStrip1
      '
      Me.menuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
      Me.menuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.prihlásMaToolStripMenuItem, Me.výukaToolStripMenuItem, Me.testovanieToolStripMenuItem, Me.kurzToolStripMenuItem, Me.oProgrameToolStripMenuItem})
      Me.menuStrip1.Location = New System.Drawing.Point(0, 0)
      Me.menuStrip1.Name = "menuStrip1"
      Me.menuStrip1.Size = New System.Drawing.Size(784, 25)
      Me.menuStrip1.TabIndex = 0
      Me.menuStrip1.Text = "menuStrip1"
      '
      'prihlásMaToolStripMenuItem
      '
      Me.prihlásMaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.prihlásenieNaSedenieToolStripMenuItem, Me.odhlásenieZoSedeniaToolStripMenuItem, Me.ktoJeAktuálnePrihlásenýToolStripMenuItem, Me.pridaťNovéhoUžívateľaToolStripMenuItem, Me.zmazaťUžívateľaToolStripMenuItem, Me.zmazaťZapamätanéÚdajeUžívateľaToolStripMenuItem, Me.pošliReakciuToolStripMenuItem, Me.nájdiReťazecToolStripMenuItem})
      Me.prihlásMaToolStripMenuItem.Name = "prihlásMaToolStripMenuItem"
      Me.prihlásMaToolStripMenuItem.Size = New System.Drawing.Size(56, 21)
      Me.prihlásMaToolStripMenuItem.Text = "Log in"
      AddHandler Me.prihlásMaToolStripMenuItem.Click, AddressOf Me.PrihlásMaToolStripMenuItemClick
      '
      'prihlásenieNaSedenieToolStripMenuItem
      '
      Me.prihlásenieNaSedenieToolStripMenuItem.Name = "prihlásenieNaSedenieToolStripMenuItem"
      Me.prihlásenieNaSedenieToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
      Me.prihlásenieNaSedenieToolStripMenuItem.Text = "Log me to session"
      AddHandler Me.prihlásenieNaSedenieToolStripMenuItem.Click, AddressOf Me.PrihlásenieNaSedenieToolStripMenuItemClick
      '
      'odhlásenieZoSedeniaToolStripMenuItem
      '
      Me.odhlásenieZoSedeniaToolStripMenuItem.Name = "odhlásenieZoSedeniaToolStripMenuItem"
      Me.odhlásenieZoSedeniaToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
      Me.odhlásenieZoSedeniaToolStripMenuItem.Text = "Log out of session"
      AddHandler Me.odhlásenieZoSedeniaToolStripMenuItem.Click, AddressOf Me.OdhlásenieZoSedeniaToolStripMenuItemClick
      '
      'ktoJeAktuálnePrihlásenýToolStripMenuItem
      '
      Me.ktoJeAktuálnePrihlásenýToolStripMenuItem.Name = "ktoJeAktuálnePrihlásenýToolStripMenuItem"
      Me.ktoJeAktuálnePrihlásenýToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
      Me.ktoJeAktuálnePrihlásenýToolStripMenuItem.Text = "Who is logged in"
      AddHandler Me.ktoJeAktuálnePrihlásenýToolStripMenuItem.Click, AddressOf Me.KtoJeAktuálnePrihlásenýToolStripMenuItemClick
      '
      'pridaťNovéhoUžívateľaToolStripMenuItem
      '
      Me.pridaťNovéhoUžívateľaToolStripMenuItem.Name = "pridaťNovéhoUžívateľaToolStripMenuItem"
      Me.pridaťNovéhoUžívateľaToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
      Me.pridaťNovéhoUžívateľaToolStripMenuItem.Text = "Add new user"
      AddHandler Me.pridaťNovéhoUžívateľaToolStripMenuItem.Click, AddressOf Me.PridaťNovéhoUžívateľaToolStripMenuItemClick
      '
      'zmazaťUžívateľaToolStripMenuItem
      '
      Me.zmazaťUžívateľaToolStripMenuItem.Name = "zmazaťUžívateľaToolStripMenuItem"
      Me.zmazaťUžívateľaToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
      Me.zmazaťUžívateľaToolStripMenuItem.Text = "Delete user"
      AddHandler Me.zmazaťUžívateľaToolStripMenuItem.Click, AddressOf Me.ZmazaťUžívateľaToolStripMenuItemClick
      '
      'zmazaťZapamätanéÚdajeUžívateľaToolStripMenuItem
      '
      Me.zmazaťZapamätanéÚdajeUžívateľaToolStripMenuItem.Name = "zmazaťZapamätanéÚdajeUžívateľaToolStripMenuItem"
      Me.zmazaťZapamätanéÚdajeUžívateľaToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
      Me.zmazaťZapamätanéÚdajeUžívateľaToolStripMenuItem.Text = "Delete remembered data of user"
      AddHandler Me.zmazaťZapamätanéÚdajeUžívateľaToolStripMenuItem.Click, AddressOf Me.ZmazaťZapamätanéÚdajeUžívateľaToolStripMenuItemClick
      '
      'pošliReakciuToolStripMenuItem
      '
      Me.pošliReakciuToolStripMenuItem.Name = "pošliReakciuToolStripMenuItem"
      Me.pošliReakciuToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
      Me.pošliReakciuToolStripMenuItem.Text = "Send reaction"
      AddHandler Me.pošliReakciuToolStripMenuItem.Click, AddressOf Me.PošliReakciuToolStripMenuItemClick
      '
      'nájdiReťazecToolStripMenuItem
      '
      Me.nájdiReťazecToolStripMenuItem.Name = "nájdiReťazecToolStripMenuItem"
      Me.nájdiReťazecToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
      Me.nájdiReťazecToolStripMenuItem.Text = "Find string"
      AddHandler Me.nájdiReťazecToolStripMenuItem.Click, AddressOf Me.NájdiReťazecToolStripMenuItemClick
      '
      'výukaToolStripMenuItem
      '
      Me.výukaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.zákonyToolStripMenuItem, Me.dopravnéZnačkyToolStripMenuItem, Me.križovatkyToolStripMenuItem})
      Me.výukaToolStripMenuItem.Name = "výukaToolStripMenuItem"
      Me.výukaToolStripMenuItem.Size = New System.Drawing.Size(77, 21)
      Me.výukaToolStripMenuItem.Text = "Education"
      AddHandler Me.výukaToolStripMenuItem.Click, AddressOf Me.VýukaToolStripMenuItemClick
      '
      'zákonyToolStripMenuItem
      '
      Me.zákonyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.prechádzaťVšetkyZákonyPostupneToolStripMenuItem, Me.prechádzaťVšetkyZákonyNáhodneToolStripMenuItem, Me.prechádzaťLenZákonyKtoréSomNevedelToolStripMenuItem})
      Me.zákonyToolStripMenuItem.Name = "zákonyToolStripMenuItem"
      Me.zákonyToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
      Me.zákonyToolStripMenuItem.Text = "Laws"
      '
      'prechádzaťVšetkyZákonyPostupneToolStripMenuItem
      '
      Me.prechádzaťVšetkyZákonyPostupneToolStripMenuItem.Name = "prechádzaťVšetkyZákonyPostupneToolStripMenuItem"
      Me.prechádzaťVšetkyZákonyPostupneToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
      Me.prechádzaťVšetkyZákonyPostupneToolStripMenuItem.Text = "Go through laws iterativelly"
      AddHandler Me.prechádzaťVšetkyZákonyPostupneToolStripMenuItem.Click, AddressOf Me.PrechádzaťVšetkyZákonyPostupneToolStripMenuItemClick
      '
      'prechádzaťVšetkyZákonyNáhodneToolStripMenuItem
      '
      Me.prechádzaťVšetkyZákonyNáhodneToolStripMenuItem.Name = "prechádzaťVšetkyZákonyNáhodneToolStripMenuItem"
      Me.prechádzaťVšetkyZákonyNáhodneToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
      Me.prechádzaťVšetkyZákonyNáhodneToolStripMenuItem.Text = "Go through laws randomly"
      AddHandler Me.prechádzaťVšetkyZákonyNáhodneToolStripMenuItem.Click, AddressOf Me.PrechádzaťVšetkyZákonyNáhodneToolStripMenuItemClick
      '
      'prechádzaťLenZákonyKtoréSomNevedelToolStripMenuItem
      '
      Me.prechádzaťLenZákonyKtoréSomNevedelToolStripMenuItem.Name = "prechádzaťLenZákonyKtoréSomNevedelToolStripMenuItem"
      Me.prechádzaťLenZákonyKtoréSomNevedelToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
      Me.prechádzaťLenZákonyKtoréSomNevedelToolStripMenuItem.Text = "Go through laws I did not know"
      AddHandler Me.prechádzaťLenZákonyKtoréSomNevedelToolStripMenuItem.Click, AddressOf Me.PrechádzaťLenZákonyKtoréSomNevedelToolStripMenuItemClick
      '
      'dopravnéZnačkyToolStripMenuItem
      '
      Me.dopravnéZnačkyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.prechádzaťVšetkyxZnačkyPostupneToolStripMenuItem, Me.prechádzaťVšetkyZnačkyNáhodneToolStripMenuItem, Me.prechádzaťLenZnačkyKtoréSomNevedelToolStripMenuItem})
      Me.dopravnéZnačkyToolStripMenuItem.Name = "dopravnéZnačkyToolStripMenuItem"
      Me.dopravnéZnačkyToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
      Me.dopravnéZnačkyToolStripMenuItem.Text = "Signs"
      '
      'prechádzaťVšetkyxZnačkyPostupneToolStripMenuItem
      '
      Me.prechádzaťVšetkyxZnačkyPostupneToolStripMenuItem.Name = "prechádzaťVšetkyxZnačkyPostupneToolStripMenuItem"
      Me.prechádzaťVšetkyxZnačkyPostupneToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
      Me.prechádzaťVšetkyxZnačkyPostupneToolStripMenuItem.Text = "Go through signs iteratively"
      AddHandler Me.prechádzaťVšetkyxZnačkyPostupneToolStripMenuItem.Click, AddressOf Me.PrechádzaťVšetkyxZnačkyPostupneToolStripMenuItemClick
      '
      'prechádzaťVšetkyZnačkyNáhodneToolStripMenuItem
      '
      Me.prechádzaťVšetkyZnačkyNáhodneToolStripMenuItem.Name = "prechádzaťVšetkyZnačkyNáhodneToolStripMenuItem"
      Me.prechádzaťVšetkyZnačkyNáhodneToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
      Me.prechádzaťVšetkyZnačkyNáhodneToolStripMenuItem.Text = "Go through signs randomly"
      AddHandler Me.prechádzaťVšetkyZnačkyNáhodneToolStripMenuItem.Click, AddressOf Me.PrechádzaťVšetkyZnačkyNáhodneToolStripMenuItemClick
      '
      'prechádzaťLenZnačkyKtoréSomNevedelToolStripMenuItem
      '
      Me.prechádzaťLenZnačkyKtoréSomNevedelToolStripMenuItem.Name = "prechádzaťLenZnačkyKtoréSomNevedelToolStripMenuItem"
      Me.prechádzaťLenZnačkyKtoréSomNevedelToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
      Me.prechádzaťLenZnačkyKtoréSomNevedelToolStripMenuItem.Text = "Go through signs I did not know"
      AddHandler Me.prechádzaťLenZnačkyKtoréSomNevedelToolStripMenuItem.Click, AddressOf Me.PrechádzaťLenZnačkyKtoréSomNevedelToolStripMenuItemClick
      '
      'križovatkyToolStripMenuItem
      '
      Me.križovatkyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.prechádzaťVšetkyKrižovatkyPostupneToolStripMenuItem, Me.prechádzaťVšetkyKrižovatkyNádhodneToolStripMenuItem, Me.prechádzaťLenKrižovatkyKtoréSomNevedelToolStripMenuItem})
      Me.križovatkyToolStripMenuItem.Name = "križovatkyToolStripMenuItem"
      Me.križovatkyToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
      Me.križovatkyToolStripMenuItem.Text = "Intersections"
      '
      'prechádzaťVšetkyKrižovatkyPostupneToolStripMenuItem
      '
      Me.prechádzaťVšetkyKrižovatkyPostupneToolStripMenuItem.Name = "prechádzaťVšetkyKrižovatkyPostupneToolStripMenuItem"
      Me.prechádzaťVšetkyKrižovatkyPostupneToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
      Me.prechádzaťVšetkyKrižovatkyPostupneToolStripMenuItem.Text = "Go through intersections iteratively"
      AddHandler Me.prechádzaťVšetkyKrižovatkyPostupneToolStripMenuItem.Click, AddressOf Me.PrechádzaťVšetkyKrižovatkyPostupneToolStripMenuItemClick
      '
      'prechádzaťVšetkyKrižovatkyNádhodneToolStripMenuItem
      '
      Me.prechádzaťVšetkyKrižovatkyNádhodneToolStripMenuItem.Name = "prechádzaťVšetkyKrižovatkyNádhodneToolStripMenuItem"
      Me.prechádzaťVšetkyKrižovatkyNádhodneToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
      Me.prechádzaťVšetkyKrižovatkyNádhodneToolStripMenuItem.Text = "Go through intersections randomly"
      AddHandler Me.prechádzaťVšetkyKrižovatkyNádhodneToolStripMenuItem.Click, AddressOf Me.PrechádzaťVšetkyKrižovatkyNádhodneToolStripMenuItemClick
      '
      'prechádzaťLenKrižovatkyKtoréSomNevedelToolStripMenuItem
      '
      Me.prechádzaťLenKrižovatkyKtoréSomNevedelToolStripMenuItem.Name = "prechádzaťLenKrižovatkyKtoréSomNevedelToolStripMenuItem"
      Me.prechádzaťLenKrižovatkyKtoréSomNevedelToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
      Me.prechádzaťLenKrižovatkyKtoréSomNevedelToolStripMenuItem.Text = "Go through intersections I did not know"
      AddHandler Me.prechádzaťLenKrižovatkyKtoréSomNevedelToolStripMenuItem.Click, AddressOf Me.PrechádzaťLenKrižovatkyKtoréSomNevedelToolStripMenuItemClick
      '
      'testovanieToolStripMenuItem
      '
      Me.testovanieToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.zákonyToolStripMenuItem1, Me.dopravnéZnačkyToolStripMenuItem1, Me.dopravnéSituáciekrižovatkyToolStripMenuItem, Me.testLenOtázkyKtoréSomNevedelToolStripMenuItem, Me.spustiNáhodnýTestToolStripMenuItem, Me.spustiTestZdravotnáPrípravaToolStripMenuItem})
      Me.testovanieToolStripMenuItem.Name = "testovanieToolStripMenuItem"
      Me.testovanieToolStripMenuItem.Size = New System.Drawing.Size(61, 21)
      Me.testovanieToolStripMenuItem.Text = "Testing"
      '
      'zákonyToolStripMenuItem1
      '
      Me.zákonyToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.testZákonyNáhodneToolStripMenuItem, Me.testZákonyKtoréSomNevedelToolStripMenuItem})
      Me.zákonyToolStripMenuItem1.Name = "zákonyToolStripMenuItem1"
      Me.zákonyToolStripMenuItem1.Size = New System.Drawing.Size(283, 22)
      Me.zákonyToolStripMenuItem1.Text = "Laws"
      '
      'testZákonyNáhodneToolStripMenuItem
      '
      Me.testZákonyNáhodneToolStripMenuItem.Name = "testZákonyNáhodneToolStripMenuItem"
      Me.testZákonyNáhodneToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
      Me.testZákonyNáhodneToolStripMenuItem.Text = "Test - laws randomly"
      AddHandler Me.testZákonyNáhodneToolStripMenuItem.Click, AddressOf Me.TestZákonyNáhodneToolStripMenuItemClick
      '
      'testZákonyKtoréSomNevedelToolStripMenuItem
      '
      Me.testZákonyKtoréSomNevedelToolStripMenuItem.Name = "testZákonyKtoréSomNevedelToolStripMenuItem"
      Me.testZákonyKtoréSomNevedelToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
      Me.testZákonyKtoréSomNevedelToolStripMenuItem.Text = "Test - laws I did not know"
      AddHandler Me.testZákonyKtoréSomNevedelToolStripMenuItem.Click, AddressOf Me.TestZákonyKtoréSomNevedelToolStripMenuItemClick
      '
      'dopravnéZnačkyToolStripMenuItem1
      '
      Me.dopravnéZnačkyToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.testToolStripMenuItem, Me.testDopravnéZnačkyKtoréSomNevedelToolStripMenuItem})
      Me.dopravnéZnačkyToolStripMenuItem1.Name = "dopravnéZnačkyToolStripMenuItem1"
      Me.dopravnéZnačkyToolStripMenuItem1.Size = New System.Drawing.Size(283, 22)
      Me.dopravnéZnačkyToolStripMenuItem1.Text = "Signs"
      '
      'testToolStripMenuItem
      '
      Me.testToolStripMenuItem.Name = "testToolStripMenuItem"
      Me.testToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
      Me.testToolStripMenuItem.Text = "Test - signs randomly"
      AddHandler Me.testToolStripMenuItem.Click, AddressOf Me.TestToolStripMenuItemClick
      '
      'testDopravnéZnačkyKtoréSomNevedelToolStripMenuItem
      '
      Me.testDopravnéZnačkyKtoréSomNevedelToolStripMenuItem.Name = "testDopravnéZnačkyKtoréSomNevedelToolStripMenuItem"
      Me.testDopravnéZnačkyKtoréSomNevedelToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
      Me.testDopravnéZnačkyKtoréSomNevedelToolStripMenuItem.Text = "Test - signs I did not know"
      AddHandler Me.testDopravnéZnačkyKtoréSomNevedelToolStripMenuItem.Click, AddressOf Me.TestDopravnéZnačkyKtoréSomNevedelToolStripMenuItemClick
      '
      'dopravnéSituáciekrižovatkyToolStripMenuItem
      '
      Me.dopravnéSituáciekrižovatkyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.testDopravnéSituácieNáhodneToolStripMenuItem, Me.testDopravnéSituácieKtoréSomNevedelToolStripMenuItem})
      Me.dopravnéSituáciekrižovatkyToolStripMenuItem.Name = "dopravnéSituáciekrižovatkyToolStripMenuItem"
      Me.dopravnéSituáciekrižovatkyToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
      Me.dopravnéSituáciekrižovatkyToolStripMenuItem.Text = "Intersections"
      '
      'testDopravnéSituácieNáhodneToolStripMenuItem
      '
      Me.testDopravnéSituácieNáhodneToolStripMenuItem.Name = "testDopravnéSituácieNáhodneToolStripMenuItem"
      Me.testDopravnéSituácieNáhodneToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
      Me.testDopravnéSituácieNáhodneToolStripMenuItem.Text = "Test - intersections randomly"
      AddHandler Me.testDopravnéSituácieNáhodneToolStripMenuItem.Click, AddressOf Me.TestDopravnéSituácieNáhodneToolStripMenuItemClick
      '
      'testDopravnéSituácieKtoréSomNevedelToolStripMenuItem
      '
      Me.testDopravnéSituácieKtoréSomNevedelToolStripMenuItem.Name = "testDopravnéSituácieKtoréSomNevedelToolStripMenuItem"
      Me.testDopravnéSituácieKtoréSomNevedelToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
      Me.testDopravnéSituácieKtoréSomNevedelToolStripMenuItem.Text = "Test - intersections I did not know"
      AddHandler Me.testDopravnéSituácieKtoréSomNevedelToolStripMenuItem.Click, AddressOf Me.TestDopravnéSituácieKtoréSomNevedelToolStripMenuItemClick
      '
      'testLenOtázkyKtoréSomNevedelToolStripMenuItem
      '
      Me.testLenOtázkyKtoréSomNevedelToolStripMenuItem.Name = "testLenOtázkyKtoréSomNevedelToolStripMenuItem"
      Me.testLenOtázkyKtoréSomNevedelToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
      Me.testLenOtázkyKtoréSomNevedelToolStripMenuItem.Text = "Test - only questions I did not know"
      AddHandler Me.testLenOtázkyKtoréSomNevedelToolStripMenuItem.Click, AddressOf Me.TestLenOtázkyKtoréSomNevedelToolStripMenuItemClick
      '
      'spustiNáhodnýTestToolStripMenuItem
      '
      Me.spustiNáhodnýTestToolStripMenuItem.Name = "spustiNáhodnýTestToolStripMenuItem"
      Me.spustiNáhodnýTestToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
      Me.spustiNáhodnýTestToolStripMenuItem.Text = "Run random test"
      AddHandler Me.spustiNáhodnýTestToolStripMenuItem.Click, AddressOf Me.SpustiNáhodnýTestToolStripMenuItemClick
      '
      'spustiTestZdravotnáPrípravaToolStripMenuItem
      '
      Me.spustiTestZdravotnáPrípravaToolStripMenuItem.Name = "spustiTestZdravotnáPrípravaToolStripMenuItem"
      Me.spustiTestZdravotnáPrípravaToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
      Me.spustiTestZdravotnáPrípravaToolStripMenuItem.Text = "Run test First aid (only Slovak)"
      AddHandler Me.spustiTestZdravotnáPrípravaToolStripMenuItem.Click, AddressOf Me.SpustiTestZdravotnáPrípravaToolStripMenuItemClick
      '
      'kurzToolStripMenuItem
      '
      Me.kurzToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.vytvorKurzToolStripMenuItem, Me.spustiKurzToolStripMenuItem, Me.zmažKurzToolStripMenuItem, Me.knihaJázdToolStripMenuItem})
      Me.kurzToolStripMenuItem.Name = "kurzToolStripMenuItem"
      Me.kurzToolStripMenuItem.Size = New System.Drawing.Size(61, 21)
      Me.kurzToolStripMenuItem.Text = "Course"
      '
      'vytvorKurzToolStripMenuItem
      '
      Me.vytvorKurzToolStripMenuItem.Name = "vytvorKurzToolStripMenuItem"
      Me.vytvorKurzToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
      Me.vytvorKurzToolStripMenuItem.Text = "Create course"
      AddHandler Me.vytvorKurzToolStripMenuItem.Click, AddressOf Me.VytvorKurzToolStripMenuItemClick
      '
      'spustiKurzToolStripMenuItem
      '
      Me.spustiKurzToolStripMenuItem.Name = "spustiKurzToolStripMenuItem"
      Me.spustiKurzToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
      Me.spustiKurzToolStripMenuItem.Text = "Run course"
      AddHandler Me.spustiKurzToolStripMenuItem.Click, AddressOf Me.SpustiKurzToolStripMenuItemClick
      '
      'zmažKurzToolStripMenuItem
      '
      Me.zmažKurzToolStripMenuItem.Name = "zmažKurzToolStripMenuItem"
      Me.zmažKurzToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
      Me.zmažKurzToolStripMenuItem.Text = "Delete course"
      AddHandler Me.zmažKurzToolStripMenuItem.Click, AddressOf Me.ZmažKurzToolStripMenuItemClick
      '
      'knihaJázdToolStripMenuItem
      '
      Me.knihaJázdToolStripMenuItem.Name = "knihaJázdToolStripMenuItem"
      Me.knihaJázdToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
      Me.knihaJázdToolStripMenuItem.Text = "Drives' book"
      AddHandler Me.knihaJázdToolStripMenuItem.Click, AddressOf Me.KnihaJázdToolStripMenuItemClick
      '
      'oProgrameToolStripMenuItem
      '
      Me.oProgrameToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.infoOProgrameAutoškola7ToolStripMenuItem, Me.aktualizujNaNajnovšiuVerziuZInternetuToolStripMenuItem})
      Me.oProgrameToolStripMenuItem.Name = "oProgrameToolStripMenuItem"
      Me.oProgrameToolStripMenuItem.Size = New System.Drawing.Size(111, 21)
      Me.oProgrameToolStripMenuItem.Text = "About program"
      '
      'infoOProgrameAutoškola7ToolStripMenuItem
      '
      Me.infoOProgrameAutoškola7ToolStripMenuItem.Name = "infoOProgrameAutoškola7ToolStripMenuItem"
      Me.infoOProgrameAutoškola7ToolStripMenuItem.Size = New System.Drawing.Size(349, 22)
      Me.infoOProgrameAutoškola7ToolStripMenuItem.Text = "Info about program"
      AddHandler Me.infoOProgrameAutoškola7ToolStripMenuItem.Click, AddressOf Me.InfoOProgrameAutoškola7ToolStripMenuItemClick
      '
      'aktualizujNaNajnovšiuVerziuZInternetuToolStripMenuItem
      '
      Me.aktualizujNaNajnovšiuVerziuZInternetuToolStripMenuItem.Name = "aktualizujNaNajnovšiuVerziuZInternetuToolStripMenuItem"
      Me.aktualizujNaNajnovšiuVerziuZInternetuToolStripMenuItem.Size = New System.Drawing.Size(349, 22)
      Me.aktualizujNaNajnovšiuVerziuZInternetuToolStripMenuItem.Text = "Update to the newest version from the internet"
      AddHandler Me.aktualizujNaNajnovšiuVerziuZInternetuToolStripMenuItem.Click, AddressOf Me.AktualizujNaNajnovšiuVerziuZInternetuToolStripMenuItemClick
      '
      'label1
      '
      Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
      Me.label1.Location = New System.Drawing.Point(12, 35)
      Me.label1.Name = "label1"
      Me.label1.Size = New System.Drawing.Size(760, 23)
      Me.label1.TabIndex = 1
      Me.label1.Text = "Connection to internet refused."
      '
      'webBrowser1
      '
      Me.webBrowser1.AllowWebBrowserDrop = false
      Me.webBrowser1.Location = New System.Drawing.Point(0, 61)
      Me.webBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
      Me.webBrowser1.Name = "webBrowser1"
      Me.webBrowser1.ScriptErrorsSuppressed = true
      Me.webBrowser1.Size = New System.Drawing.Size(784, 499)
      Me.webBrowser1.TabIndex = 2
      Me.webBrowser1.WebBrowserShortcutsEnabled = false
      AddHandler Me.webBrowser1.DocumentCompleted, AddressOf Me.WebBrowser1DocumentCompleted
      '
      'MainForm
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(784, 561)
      Me.Controls.Add(Me.webBrowser1)
      Me.Controls.Add(Me.label1)
      Me.Controls.Add(Me.menuStrip1)
      Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
      Me.MainMenuStrip = Me.menuStrip1
      Me.MaximizeBox = false
      Me.MaximumSize = New System.Drawing.Size(800, 600)
      Me.MinimumSize = New System.Drawing.Size(800, 600)
      Me.Name = "MainForm"
      Me.Text = "The school of drive 7 [Beta version]"
      AddHandler Load, AddressOf Me.MainFormLoad
      Me.menuStrip1.ResumeLayout(false)
      Me.menuStrip1.PerformLayout
      Me.ResumeLayout(false)
      Me.PerformLayout
  End Sub
  Private webBrowser1 As System.Windows.Forms.WebBrowser
  Private label1 As System.Windows.Forms.Label
  Private aktualizujNaNajnovšiuVerziuZInternetuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private knihaJázdToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private infoOProgrameAutoškola7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private oProgrameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private zmažKurzToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private spustiKurzToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private vytvorKurzToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private kurzToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private spustiTestZdravotnáPrípravaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  
  Private spustiNáhodnýTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private testLenOtázkyKtoréSomNevedelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private testDopravnéSituácieKtoréSomNevedelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private testDopravnéSituácieNáhodneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private dopravnéSituáciekrižovatkyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private testDopravnéZnačkyKtoréSomNevedelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private testToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private dopravnéZnačkyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
  Private testZákonyKtoréSomNevedelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private testZákonyNáhodneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private zákonyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
  Private testovanieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private prechádzaťLenKrižovatkyKtoréSomNevedelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private prechádzaťVšetkyKrižovatkyNádhodneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private prechádzaťVšetkyKrižovatkyPostupneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private križovatkyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private prechádzaťLenZnačkyKtoréSomNevedelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private prechádzaťVšetkyZnačkyNáhodneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private prechádzaťVšetkyxZnačkyPostupneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private dopravnéZnačkyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private prechádzaťLenZákonyKtoréSomNevedelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private prechádzaťVšetkyZákonyNáhodneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private prechádzaťVšetkyZákonyPostupneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private zákonyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private výukaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private nájdiReťazecToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private pošliReakciuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private zmazaťZapamätanéÚdajeUžívateľaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private zmazaťUžívateľaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private pridaťNovéhoUžívateľaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private ktoJeAktuálnePrihlásenýToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private odhlásenieZoSedeniaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private prihlásenieNaSedenieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private prihlásMaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private menuStrip1 As System.Windows.Forms.MenuStrip
  
  
End Class
