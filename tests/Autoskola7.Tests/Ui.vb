<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's windows as a user would: menu clicks on MainForm, message boxes read and
''' closed, and the files the program keeps in My Documents (HOME under Mono).
''' </summary>
Module Ui
    Public ReadOnly Docs As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments

    ''' <summary>Runs act; every message box it shows is read and closed. Returns their texts.</summary>
    Function Messages(act As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       seen.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>A fresh main window, all other windows closed, with user's files as given.</summary>
    Function Start() As MainForm
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        MainForm.okno = 0
        Dim m As MainForm = Nothing
        Messages(Sub() m = New MainForm())
        Return m
    End Function

    ''' <summary>Clicks the menu path, e.g. "Log in", "Add new user"; returns the messages shown.</summary>
    Function Click(m As MainForm, ParamArray path() As String) As List(Of String)
        Dim items As ToolStripItemCollection = m.MainMenuStrip.Items
        Dim item As ToolStripMenuItem = Nothing
        For Each name As String In path
            item = items.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = name)
            items = item.DropDownItems
        Next
        Return Messages(Sub() item.PerformClick())
    End Function

    ''' <summary>The open window of type T (the newest one).</summary>
    Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).Last()
    End Function

    Function Ctl(f As Form, name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Clicks a button of the window; returns the messages shown.</summary>
    Function Press(f As Form, button As String) As List(Of String)
        Dim b = CType(Ctl(f, button), Button)
        Return Messages(Sub() b.PerformClick())
    End Function

    Function Doc(name As String) As String
        Return Path.Combine(Docs, name)
    End Function

    Sub Remove(ParamArray names() As String)
        For Each n As String In names
            If File.Exists(Doc(n)) Then File.Delete(Doc(n))
        Next
    End Sub
End Module
