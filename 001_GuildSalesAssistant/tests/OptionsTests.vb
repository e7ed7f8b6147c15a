''' <summary>Form3, the Options dialog, as it works on the main window's settings.</summary>
Public Class OptionsTests
    Inherits ProgramFixture

    ''' <summary>
    ''' Show rather than the ShowDialog Button1 uses, so the test keeps running while the dialog is
    ''' open and can work its controls directly.
    ''' </summary>
    Private Function ShowOptions() As Form3
        Dim options As New Form3
        options.Show()
        Return options
    End Function

    <Fact>
    Public Sub OptionsOpensFromTheMainWindowWithTheCurrentSettings()
        ' Game settings of 256 and 1 and a 60-day limit, unlike the defaults, show that the dialog
        ' reads what is current.
        File.WriteAllLines(Path.Combine(Live, "UserSettings.txt"), {"SET LuaMemoryLimitMB ""256""", "SET SkipPregameVideos ""1"""})
        Microsoft.Win32.Registry.SetValue(ShopAssist, "PurgeValue", -60)
        Dim form = StartProgram()
        Dim shown As String() = Nothing
        ' Button1 opens the dialog modally and blocks, so the answerer is set up first; it reads
        ' the three combo boxes and closes with Button2, the button that discards changes.
        Dim titles = OnModal(Sub(options)
                                 Dim dialog = DirectCast(options, Form3)
                                 shown = {dialog.ComboBox1.Text, dialog.ComboBox2.Text, dialog.ComboBox3.Text}
                                 dialog.Button2.PerformClick()
                             End Sub)
        form.Button1.PerformClick()
        Assert.Equal({"Options"}, titles)
        ' SkipPregameVideos 1 shows as Yes, and PurgeValue -60 as the 60-day choice.
        Assert.Equal({"256", "Yes", "Only Keep 60 Days"}, shown)
    End Sub

    <Fact>
    Public Sub CheckBoxesSaveToTheRegistryAndTheMainWindow()
        WriteDatabase(Sale(1, "Rosin", 2000), Sale(0, "Kuta", 1000))
        Dim form = StartProgram()
        form.MonthCalendar1.SetSelectionRange(Today.AddDays(-1), Today)
        Dim options = ShowOptions()
        ' Each box takes effect at once, without OK: the form's field changes and the registry
        ' gets the text True.
        options.TaxBox.Checked = True
        options.CheckBox3.Checked = True
        options.CheckBox2.Checked = True
        Assert.True(form.UseTax And form.SetDataSort And form.autoload)
        Assert.Equal({"True", "True", "True"}, {Setting("Tax"), Setting("DateSort"), Setting("Auto")})

        ' Before the first listing the label stays; afterwards a date range relabels and re-lists.
        options.DateRangeBox.Checked = True
        ' Button3 still has its starting text, since only daychange relabels it.
        Assert.Equal("All Sales Today", form.Button3.Text)
        form.Button3.PerformClick()
        ' The box is already checked, so it is cleared first; setting Checked to the value it
        ' already has raises no change event.
        options.DateRangeBox.Checked = False
        options.DateRangeBox.Checked = True
        Assert.Equal("Choose Time Frame", form.Button3.Text)
        ' The selection runs from yesterday to today, so both sales list, the one-day-old Rosin
        ' first by date.
        Assert.Equal({"Rosin", "Kuta"}, Listed(form, 1))
        Assert.Equal("True", Setting("DateRange"))
    End Sub

    <Fact>
    Public Sub OkAndTheCloseBoxSaveTheBoxesButCancelDoesNot()
        Dim form = StartProgram()
        ' Button2, Button1 and the close box, in that order.
        Dim closeBy As New List(Of Action(Of Form3)) From {Sub(options) options.Button2.PerformClick(), Sub(options) options.Button1.PerformClick(), Sub(options) options.Close()}
        Dim saved As New List(Of Boolean)
        For Each closeOptions In closeBy
            form.UseTax = False
            Dim options = ShowOptions()
            ' A change the dialog's unchecked TaxBox does not show.
            form.UseTax = True
            ' saved is True when closing wrote the dialog's unchecked box back over UseTax.
            closeOptions(options)
            saved.Add(Not form.UseTax)
        Next
        ' Only Button2 keeps the change; Button1 and the close box both save, the last leaving
        ' False for Tax in the registry.
        Assert.Equal({False, True, True}, saved)
        Assert.Equal("False", Setting("Tax"))
    End Sub

    <Fact>
    Public Sub GameSettingChoicesRewriteUserSettings()
        StartProgram()
        Dim options = ShowOptions()
        ' Each choice rewrites UserSettings.txt at once, replacing the 64 and 0 the fixture wrote.
        options.ComboBox1.SelectedIndex = options.ComboBox1.Items.IndexOf("128")
        options.ComboBox2.SelectedIndex = 1
        Assert.Equal({"SET LuaMemoryLimitMB ""128""", "SET SkipPregameVideos ""1"""}, File.ReadAllLines(Path.Combine(Live, "UserSettings.txt")))
    End Sub

    <Fact>
    Public Sub RetentionLimitAsksOnceAndBacksUpTheDatabase()
        WriteDatabase(Sale(0, "Kuta", 1000))
        Dim form = StartProgram()
        Dim options = ShowOptions()
        ' The first limit asks for caution; No puts the choice back on index 0 and leaves
        ' PurgeValue at 0.
        Dim titles = OnModal(Click("No"))
        options.ComboBox3.SelectedIndex = 1
        Assert.Equal({"Caution"}, titles)
        Assert.Equal(0, options.ComboBox3.SelectedIndex)
        Assert.Equal(0, Setting("PurgeValue"))

        titles = OnModal(Click("Yes"), Click("OK"))
        ' Yes then OK: index 3 is the 30-day limit, taken by the main window and the registry, and
        ' the database is first copied to the backup file.
        options.ComboBox3.SelectedIndex = 3
        Assert.Equal({"Caution", "GSA Notification"}, titles)
        Assert.Equal(-30, form.PurgeValue)
        Assert.Equal(-30, Setting("PurgeValue"))
        Assert.True(File.Exists(Path.Combine(SavedVariables, "GSA_Datase_Auto_Backup.lua")))

        ' With a limit already set, changing it asks nothing.
        titles = OnModal()
        options.ComboBox3.SelectedIndex = 1
        Application.DoEvents()
        Assert.Empty(titles)
        ' Index 1 is the 90-day limit.
        Assert.Equal(-90, Setting("PurgeValue"))

        ' With no database yet there is nothing to back up, and the limit still applies.
        File.Delete(Path.Combine(SavedVariables, "GSA_Datase_Auto_Backup.lua"))
        File.Delete(Path.Combine(SavedVariables, "GuildSalesAssistantDB.lua"))
        ' Returning to index 0 clears the limit, so the next choice asks again.
        options.ComboBox3.SelectedIndex = 0
        titles = OnModal(Click("Yes"), Click("OK"))
        options.ComboBox3.SelectedIndex = 2
        Assert.Equal({"Caution", "GSA Notification"}, titles)
        ' Index 2 is the 60-day limit; with no database the backup is skipped and the limit still
        ' saves.
        Assert.Equal(-60, Setting("PurgeValue"))
    End Sub

    <Fact>
    Public Sub ColourButtonTogglesTheListBackground()
        Dim form = StartProgram()
        Dim options = ShowOptions()
        ' Each click flips between gray and white, both on the list and in ListBackOn.
        options.Button4.PerformClick()
        Assert.Equal(Drawing.Color.LightGray, form.ListView1.BackColor)
        Assert.Equal("Gray", Setting("ListBackOn"))
        options.Button4.PerformClick()
        Assert.Equal(Drawing.Color.White, form.ListView1.BackColor)
        Assert.Equal("White", Setting("ListBackOn"))
    End Sub

    <Fact>
    Public Sub BackupCopiesBothDataFilesToTheChosenFolder()
        WriteDatabase(Sale(0, "Kuta", 1000))
        File.WriteAllText(Path.Combine(SavedVariables, "GuildSalesAssistant.lua"), "GuildSalesAssistant = {}")
        StartProgram()
        Dim options = ShowOptions()
        ' OK on the first window keeps its folder, which the copies show to be Home; the second
        ' window is the message titled Guild Sales Assistant.
        Dim titles = OnModal(Click("OK"), Click("OK"))
        options.Button5.PerformClick()
        Assert.Equal(2, titles.Count)
        Assert.Equal("Guild Sales Assistant", titles(1))
        ' The copy of GuildSalesAssistant.lua keeps its content unchanged, under the file name as
        ' written here.
        Assert.Equal("GuildSalesAssistant = {}", File.ReadAllText(Path.Combine(Home, "GuildSalesAssistan.bak")))
        Assert.True(File.Exists(Path.Combine(Home, "GuildSalesAssistantDB.bak")))
    End Sub

    <Fact>
    Public Sub UninstallDeletesTheSettingsAfterBothConfirmations()
        StartProgram()
        Dim options = ShowOptions()
        ' Yes to the first question and No to the second leaves everything in place.
        Dim titles = OnModal(Click("Yes"), Click("No"))
        options.UninstButton.PerformClick()
        Assert.NotNull(Setting("SVPath"))

        ' Two Yes answers delete the ShopAssist key; a third window, answered with OK, follows.
        titles = OnModal(Click("Yes"), Click("Yes"), Click("OK"))
        options.UninstButton.PerformClick()
        Assert.Equal(3, titles.Count)
        Assert.Null(Setting("SVPath"))
    End Sub
End Class
