''' <summary>Form1: the settings it starts with and the sales it lists.</summary>
Public Class MainWindowTests
    Inherits ProgramFixture

    ''' <summary>
    ''' The key starts empty, so Form1_Load finds no value at all and must fall back to its defaults
    ''' and write SVPath itself.
    ''' </summary>
    <Fact>
    Public Sub StartReadsSettingsAndWritesSVPathWhenAbsent()
        ' Main runs the default instance, the one Form3 talks to.
        Dim form = GuildSalesAssistant.My.MyProject.Forms.Form1
        Dim shown As Boolean
        ' The timer ticks on the UI thread once Form3.Main has started the program; it records
        ' whether the main window is visible and closes every open form, after which the
        ' assertions below run.
        Dim timer As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler timer.Tick, Sub()
                                   timer.Dispose()
                                   shown = form.Visible
                                   Application.OpenForms.Cast(Of Form)().ToList().ForEach(Sub(open) open.Close())
                               End Sub
        Form3.Main()
        Assert.True(shown)
        ' HOMEDRIVE is empty and HOMEPATH is Home, so Form1 builds the default path as Home
        ' followed by the backslash-joined folders, trailing backslash included.
        Dim expected = Home & "\Documents\Elder Scrolls Online\live\SavedVariables\"
        Assert.Equal(expected, form.savedpath)
        Assert.Equal(expected, Setting("SVPath"))
        ' InStrRev searches from the character before the trailing backslash, so it finds the one
        ' before SavedVariables and keeps the path up to live as the folder of UserSettings.txt.
        Assert.Equal(Home & "\Documents\Elder Scrolls Online\live\UserSettings.txt", form.usersettings)
        Assert.False(form.UseTax)
        Assert.Equal(0, form.PurgeValue)
        Assert.Equal("White", form.TheBackColor)

        ' SetValue stores a Boolean as the text True, which Form1_Load converts back when
        ' assigning to its Boolean fields; DateRange is left unset and must stay False.
        Microsoft.Win32.Registry.SetValue(ShopAssist, "Tax", True)
        Microsoft.Win32.Registry.SetValue(ShopAssist, "DateSort", True)
        Microsoft.Win32.Registry.SetValue(ShopAssist, "PurgeValue", -60)
        Microsoft.Win32.Registry.SetValue(ShopAssist, "ListBackOn", "Gray")
        form = StartProgram()
        Assert.True(form.UseTax)
        Assert.True(form.SetDataSort)
        Assert.False(form.DateRange)
        Assert.Equal(-60, form.PurgeValue)
        ' Gray is the only ListBackOn value that gives LightGray; any other value, or none, gives
        ' White.
        Assert.Equal(Drawing.Color.LightGray, form.ListView1.BackColor)
    End Sub

    <Fact>
    Public Sub DaychangeListsTheSelectedDayOrTimeFrame()
        ' Days back and prices: Kuta 0 and 1000, Rosin 2 and 2000, Dreugh Wax 1 and 3000, Alloy 5
        ' and 4000, kept in this order in the file.
        WriteDatabase(Sale(0, "Kuta", 1000), Sale(2, "Rosin", 2000), Sale(1, "Dreugh Wax", 3000), Sale(5, "Alloy", 4000))
        Dim form = StartProgram()
        ' The calendar starts on today, so the first listing holds only Kuta.
        form.Button3.PerformClick()
        Assert.Equal({"Kuta"}, Listed(form, 1))
        Assert.Equal("Choose Another Day", form.Button3.Text)

        ' Without DateRange only SelectionStart counts, so a range beginning two days back lists
        ' Rosin alone.
        form.MonthCalendar1.SetSelectionRange(Today.AddDays(-2), Today)
        form.daychange()
        Assert.Equal({"Rosin"}, Listed(form, 1))

        ' With DateRange every day from two back to today matches, in file order; Alloy, five days
        ' back, stays out.
        form.DateRange = True
        form.daychange()
        Assert.Equal({"Kuta", "Rosin", "Dreugh Wax"}, Listed(form, 1))
        Assert.Equal("Choose Time Frame", form.Button3.Text)

        form.SetDataSort = True
        form.UseTax = True
        form.daychange()
        ' Sorting by date puts Rosin, two days back, before Dreugh Wax and Kuta; the tax keeps
        ' 92%, so 2000, 3000 and 1000 list as 1840, 2760 and 920.
        Assert.Equal({"Rosin", "Dreugh Wax", "Kuta"}, Listed(form, 1))
        Assert.Equal({"1840", "2760", "920"}, Listed(form, 3))
    End Sub

    <Fact>
    Public Sub MissingDatabaseListsNothing()
        ' No database file is written here, so loading yields an empty sales list.
        Dim form = StartProgram()
        form.daychange()
        Assert.Empty(form.ListView1.Items)
    End Sub

    <Fact>
    Public Sub AutoloadPurgesSalesOlderThanTheRetentionLimit()
        ' Autoload makes Form1_Load list today's sales, which loads the database and applies the
        ' 30-day limit: the sale 40 days back falls before the cutoff and goes, those 0 and 10
        ' days back stay.
        WriteDatabase(Sale(40, "Old", 1000), Sale(0, "New", 2000), Sale(10, "Recent", 3000))
        Microsoft.Win32.Registry.SetValue(ShopAssist, "Auto", True)
        Microsoft.Win32.Registry.SetValue(ShopAssist, "PurgeValue", -30)
        Dim form = StartProgram()
        Assert.Equal({"New"}, Listed(form, 1))

        ' Removing a sale also rewrites the file, so the dropped sale is gone from disk.
        Dim database = File.ReadAllText(Path.Combine(SavedVariables, "GuildSalesAssistantDB.lua"))
        Assert.DoesNotContain("Old", database)
        form.Close()

        ' With no limit the rewritten file is read again and still parses: the sale ten days back
        ' lists from it.
        Microsoft.Win32.Registry.SetValue(ShopAssist, "PurgeValue", 0)
        form = StartProgram()
        form.MonthCalendar1.SetSelectionRange(Today.AddDays(-10), Today.AddDays(-10))
        form.daychange()
        Assert.Equal({"Recent"}, Listed(form, 1))
    End Sub

    <Fact>
    Public Sub RequirementNoticeShowsExactlyWithoutMasterMerchant()
        ' The fixture's folder lacks the add-on's saved variables file, so Form6 opens and stays
        ' open after the main window closes.
        StartProgram().Close()
        Assert.Single(Application.OpenForms.OfType(Of Form6)())
        Application.OpenForms.OfType(Of Form6)().Single().Close()

        ' The next StartProgram gets a new main window whose load now finds the file.
        File.WriteAllText(Path.Combine(SavedVariables, "MasterMerchant.lua"), "MM00Data = {}")
        StartProgram()
        Assert.Empty(Application.OpenForms.OfType(Of Form6)())
    End Sub

    <Fact>
    Public Sub CalculatorButtonStartsTheCalculatorAndTheHelperClosesWithIt()
        ' The helper must be closed on its own thread, as Windows requires.
        Control.CheckForIllegalCrossThreadCalls = True
        Dim form = StartProgram()
        form.Button2.PerformClick()
        ' The second click finds Form2 visible and returns, so there is one helper and one
        ' calculator.
        form.Button2.PerformClick()
        Dim helper = Application.OpenForms.OfType(Of Form2)().Single()
        Assert.False(helper.Enabled)

        ' The calculator is found by reading each process's command line under /proc; Single fails
        ' if the second click had started another.
        Dim calculator = Process.GetProcesses().Single(Function(running) File.Exists("/proc/" & running.Id & "/cmdline") AndAlso File.ReadAllText("/proc/" & running.Id & "/cmdline").Contains("Calc.exe"))
        calculator.Kill()
        Dim waited = Stopwatch.StartNew()
        ' Pumping messages lets the helper's close run on the UI thread; after 10000 ms the loop
        ' gives up and the assertion fails.
        While Not helper.IsDisposed And waited.ElapsedMilliseconds < 10000
            Application.DoEvents()
        End While
        Assert.True(helper.IsDisposed)
    End Sub

    <Fact>
    Public Sub SplashAddsADotPerTick()
        Dim splash As New Leeloo
        splash.Show()
        ' Each call to leetime stands for one tick of the splash's timer: after two the text has
        ' two dots and the colour has gone from gold to yellow.
        splash.leetime()
        Assert.Equal(Drawing.Color.Gold, splash.TransparentRichTextBox3.ForeColor)
        splash.leetime()
        Assert.Equal("loading database..", splash.TransparentRichTextBox3.Text)
        Assert.Equal(Drawing.Color.Yellow, splash.TransparentRichTextBox3.ForeColor)
    End Sub
End Class
