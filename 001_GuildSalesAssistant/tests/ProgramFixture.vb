Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts from an empty ShopAssist key and a fresh home folder holding the game's
''' UserSettings.txt and SavedVariables folder, as the program finds them through HOMEPATH.
''' </summary>
Public MustInherit Class ProgramFixture
    Implements IDisposable

    ''' <summary>
    ''' One registry key shared by every test, which is why parallel test runs are disabled above.
    ''' </summary>
    Protected Const ShopAssist As String = "HKEY_CURRENT_USER\Software\ShopAssist"
    ''' <summary>
    ''' A new random folder per fixture; xUnit makes a fixture for each test, so no test sees
    ''' another's files.
    ''' </summary>
    Protected ReadOnly Home As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected ReadOnly Live As String = Path.Combine(Home, "Documents", "Elder Scrolls Online", "live")
    Protected ReadOnly SavedVariables As String = Path.Combine(Live, "SavedVariables")
    ''' <summary>
    ''' The answer timers of OnModal, kept so each later call and Dispose can stop them before they
    ''' act on windows not meant for them.
    ''' </summary>
    Private ReadOnly timers As New List(Of Timer)

    Protected Sub New()
        ' False: no error if the key is already missing.
        Registry.CurrentUser.DeleteSubKeyTree("Software\ShopAssist", False)
        Directory.CreateDirectory(SavedVariables)
        ' Values unlike the ones the tests choose, so a rewrite shows.
        File.WriteAllLines(Path.Combine(Live, "UserSettings.txt"), {"SET LuaMemoryLimitMB ""64""", "SET SkipPregameVideos ""0"""})
        ' Form1 joins HOMEDRIVE and HOMEPATH, so an empty drive makes Home the home folder.
        Environment.SetEnvironmentVariable("HOMEDRIVE", "")
        Environment.SetEnvironmentVariable("HOMEPATH", Home)
    End Sub

    ''' <summary>Starts the main window as Form3's Main does, through its default instance.</summary>
    Protected Function StartProgram() As Form1
        ' The default instance is the object the program's code reaches by the class name Form1; a
        ' separately created Form1 would not see its changes.
        GuildSalesAssistant.My.MyProject.Forms.Form1.Show()
        Return GuildSalesAssistant.My.MyProject.Forms.Form1
    End Function

    ''' <summary>Writes GuildSalesAssistantDB.lua with one sale per (days ago, item, price).</summary>
    Protected Sub WriteDatabase(ParamArray sales() As Tuple(Of Integer, String, Integer))
        ' The same layout LoadDatabase writes back: one field per line, so its per-line patterns
        ' find them, and each numbered entry line starts a sale.
        Dim lines As New List(Of String) From {"GuildSalesAssistantDB =", "{", "    [""sales""] =", "    {"}
        For i = 0 To sales.Length - 1
            ' Noon keeps the sale inside that local date, away from midnight; with daysAgo 2 it is
            ' 12:00 two days before today.
            Dim sold = New DateTimeOffset(Today.AddDays(-sales(i).Item1).AddHours(12)).ToUnixTimeSeconds()
            ' Text fields are quoted Lua strings, which LuaText strips; numbers are bare.
            lines.AddRange({"        [" & (i + 1) & "] =", "        {", "            [""timestamp""] = " & sold & ",",
                "            [""item""] = """ & sales(i).Item2 & """,", "            [""quantity""] = 1,",
                "            [""price""] = " & sales(i).Item3 & ",", "            [""buyer""] = ""@Buyer"",",
                "            [""seller""] = ""@Seller"",", "            [""guild""] = ""Traders"",", "        },"})
        Next
        lines.AddRange({"    },", "}"})
        File.WriteAllLines(Path.Combine(SavedVariables, "GuildSalesAssistantDB.lua"), lines)
    End Sub

    Protected Function Sale(ByVal daysAgo As Integer, ByVal item As String, ByVal price As Integer) As Tuple(Of Integer, String, Integer)
        Return Tuple.Create(daysAgo, item, price)
    End Function

    Protected Function Listed(ByVal form As Form1, ByVal column As Integer) As String()
        ' Columns follow Form1's order: 0 date, 1 item, 2 quantity, 3 price.
        Return form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(row) row.SubItems(column).Text).ToArray()
    End Function

    Protected Function Setting(ByVal name As String) As Object
        ' Nothing when the key or value is missing; otherwise the value as stored, so Booleans
        ' come back as the text True or False.
        Return Registry.GetValue(ShopAssist, name, Nothing)
    End Function

    ''' <summary>
    ''' Answers the modal windows the code opens, in turn, each with the next handler; a window
    ''' with no handler left is closed. Returns the titles of the windows answered.
    ''' </summary>
    Protected Function OnModal(ParamArray handlers() As Action(Of Form)) As List(Of String)
        ' Only the newest answerer may run; an older one would answer windows meant for this call.
        timers.ForEach(Sub(earlier) earlier.Dispose())
        Dim titles As New List(Of String)
        Dim pending As New Queue(Of Action(Of Form))(handlers)
        Dim answered As New HashSet(Of Form)
        ' A Windows Forms timer ticks on the UI thread, even while a modal window's loop blocks
        ' the code under test, which is how it can answer.
        Dim timer As New Timer With {.Interval = 100}
        timers.Add(timer)
        AddHandler timer.Tick, Sub()
                                   ' The last open modal form not yet answered is the newest; each
                                   ' is answered once even if it stays open.
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal And Not answered.Contains(f))
                                   If dialog Is Nothing Then Return
                                   answered.Add(dialog)
                                   titles.Add(dialog.Text)
                                   ' Handlers are used in the order given; once they run out,
                                   ' windows are closed unanswered.
                                   If pending.Count > 0 Then pending.Dequeue()(dialog) Else dialog.Close()
                               End Sub
        timer.Start()
        ' The list fills as the timer ticks, so it is read after the action that opens the windows
        ' returns.
        Return titles
    End Function

    ''' <summary>A handler that clicks the dialog's button with this text.</summary>
    Protected Function Click(ByVal text As String) As Action(Of Form)
        Return Sub(dialog) ButtonOn(dialog, text).PerformClick()
    End Function

    Private Function ButtonOn(ByVal parent As Control, ByVal text As String) As Button
        For Each child As Control In parent.Controls
            ' Ampersands mark access keys and are dropped, so &Yes matches Yes; the search goes
            ' depth-first and returns the first match, or Nothing.
            If TypeOf child Is Button AndAlso child.Text.Replace("&", "") = text Then Return child
            Dim inner = ButtonOn(child, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timers.ForEach(Sub(timer) timer.Dispose())
        For Each open In Application.OpenForms.Cast(Of Form)().ToList()
            open.Close()
        Next
        ' Setting the default instance to Nothing makes the next StartProgram create a new Form1,
        ' with its sales unloaded and its settings read again.
        GuildSalesAssistant.My.MyProject.Forms.Form1 = Nothing
        Registry.CurrentUser.DeleteSubKeyTree("Software\ShopAssist", False)
        Directory.Delete(Home, True)
    End Sub
End Class
